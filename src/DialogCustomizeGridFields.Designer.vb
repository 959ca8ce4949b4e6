<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogCustomizeGridFields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogCustomizeGridFields))
        Me.chkCol1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkCol2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkCol3 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkCol4 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkCol5 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.chkCol6 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SuspendLayout()
        '
        'chkCol1
        '
        Me.chkCol1.Location = New System.Drawing.Point(113, 39)
        Me.chkCol1.Name = "chkCol1"
        Me.chkCol1.Size = New System.Drawing.Size(93, 23)
        Me.chkCol1.TabIndex = 1
        Me.chkCol1.Text = "Invoice #"
        '
        'chkCol2
        '
        Me.chkCol2.Location = New System.Drawing.Point(113, 68)
        Me.chkCol2.Name = "chkCol2"
        Me.chkCol2.Size = New System.Drawing.Size(93, 23)
        Me.chkCol2.TabIndex = 2
        Me.chkCol2.Text = "Date"
        '
        'chkCol3
        '
        Me.chkCol3.Location = New System.Drawing.Point(113, 97)
        Me.chkCol3.Name = "chkCol3"
        Me.chkCol3.Size = New System.Drawing.Size(106, 23)
        Me.chkCol3.TabIndex = 3
        Me.chkCol3.Text = "Customer Name"
        '
        'chkCol4
        '
        Me.chkCol4.Location = New System.Drawing.Point(113, 126)
        Me.chkCol4.Name = "chkCol4"
        Me.chkCol4.Size = New System.Drawing.Size(57, 23)
        Me.chkCol4.TabIndex = 4
        Me.chkCol4.Text = "Total"
        '
        'chkCol5
        '
        Me.chkCol5.Location = New System.Drawing.Point(113, 155)
        Me.chkCol5.Name = "chkCol5"
        Me.chkCol5.Size = New System.Drawing.Size(74, 23)
        Me.chkCol5.TabIndex = 5
        Me.chkCol5.Text = "Shipping"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(12, 11)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(88, 109)
        Me.ReflectionImage1.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(106, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(139, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Grid Customization"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(139, 218)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 29)
        Me.OK_Button.TabIndex = 7
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(213, 218)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 29)
        Me.Cancel_Button.TabIndex = 8
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'chkCol6
        '
        Me.chkCol6.Location = New System.Drawing.Point(113, 184)
        Me.chkCol6.Name = "chkCol6"
        Me.chkCol6.Size = New System.Drawing.Size(93, 23)
        Me.chkCol6.TabIndex = 6
        Me.chkCol6.Text = "Grand Total"
        '
        'DialogCustomizeGridFields
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(292, 259)
        Me.Controls.Add(Me.chkCol6)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.Controls.Add(Me.chkCol5)
        Me.Controls.Add(Me.chkCol4)
        Me.Controls.Add(Me.chkCol3)
        Me.Controls.Add(Me.chkCol2)
        Me.Controls.Add(Me.chkCol1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogCustomizeGridFields"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkCol1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCol2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCol3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCol4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCol5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chkCol6 As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
