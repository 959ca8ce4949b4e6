<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewItemQty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewItemQty))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.ComboWarehouse = New System.Windows.Forms.ComboBox
        Me.ListLocation = New System.Windows.Forms.ListBox
        Me.InputQty = New DevComponents.Editors.IntegerInput
        Me.MissingWarehouse = New QualeTix.MissingField
        Me.MissingQty = New QualeTix.MissingField
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.OK_Button = New DevComponents.DotNetBar.ButtonX
        Me.Cancel_Button = New DevComponents.DotNetBar.ButtonX
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(12, 76)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(79, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Warehouse :"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(12, 125)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(66, 23)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Location :"
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(12, 284)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(94, 23)
        Me.LabelX3.TabIndex = 3
        Me.LabelX3.Text = "Open Quantity :"
        '
        'ComboWarehouse
        '
        Me.ComboWarehouse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboWarehouse.FormattingEnabled = True
        Me.ComboWarehouse.Location = New System.Drawing.Point(15, 98)
        Me.ComboWarehouse.Name = "ComboWarehouse"
        Me.ComboWarehouse.Size = New System.Drawing.Size(333, 21)
        Me.ComboWarehouse.TabIndex = 4
        '
        'ListLocation
        '
        Me.ListLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListLocation.FormattingEnabled = True
        Me.ListLocation.Location = New System.Drawing.Point(15, 147)
        Me.ListLocation.Name = "ListLocation"
        Me.ListLocation.Size = New System.Drawing.Size(333, 134)
        Me.ListLocation.TabIndex = 5
        '
        'InputQty
        '
        Me.InputQty.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.InputQty.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.InputQty.Location = New System.Drawing.Point(15, 306)
        Me.InputQty.MinValue = 0
        Me.InputQty.Name = "InputQty"
        Me.InputQty.ShowUpDown = True
        Me.InputQty.Size = New System.Drawing.Size(91, 20)
        Me.InputQty.TabIndex = 6
        '
        'MissingWarehouse
        '
        Me.MissingWarehouse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MissingWarehouse.BackColor = System.Drawing.Color.Transparent
        Me.MissingWarehouse.Location = New System.Drawing.Point(331, 99)
        Me.MissingWarehouse.Name = "MissingWarehouse"
        Me.MissingWarehouse.Size = New System.Drawing.Size(17, 20)
        Me.MissingWarehouse.TabIndex = 8
        Me.MissingWarehouse.Visible = False
        '
        'MissingQty
        '
        Me.MissingQty.BackColor = System.Drawing.Color.Transparent
        Me.MissingQty.Location = New System.Drawing.Point(112, 306)
        Me.MissingQty.Name = "MissingQty"
        Me.MissingQty.Size = New System.Drawing.Size(17, 20)
        Me.MissingQty.TabIndex = 7
        Me.MissingQty.Visible = False
        '
        'PanelTop
        '
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.ReflectionImage1)
        Me.PanelTop.Controls.Add(Me.LabelX4)
        Me.PanelTop.Controls.Add(Me.LabelX5)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(355, 70)
        Me.PanelTop.TabIndex = 176
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(54, 64)
        Me.ReflectionImage1.TabIndex = 172
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(60, 28)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(284, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX4.TabIndex = 177
        Me.LabelX4.Text = "Change item current quantity"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(60, 8)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(285, 23)
        Me.LabelX5.TabIndex = 176
        Me.LabelX5.Text = "Item Quantity"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.OK_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.OK_Button.Location = New System.Drawing.Point(206, 334)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(68, 29)
        Me.OK_Button.TabIndex = 177
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Cancel_Button.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(280, 334)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(68, 29)
        Me.Cancel_Button.TabIndex = 178
        Me.Cancel_Button.Text = "Cancel"
        '
        'DialogNewItemQty
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(355, 375)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.MissingWarehouse)
        Me.Controls.Add(Me.MissingQty)
        Me.Controls.Add(Me.InputQty)
        Me.Controls.Add(Me.ListLocation)
        Me.Controls.Add(Me.ComboWarehouse)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewItemQty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Item Quantity"
        CType(Me.InputQty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboWarehouse As System.Windows.Forms.ComboBox
    Friend WithEvents ListLocation As System.Windows.Forms.ListBox
    Friend WithEvents InputQty As DevComponents.Editors.IntegerInput
    Friend WithEvents MissingQty As MissingField
    Friend WithEvents MissingWarehouse As MissingField
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents OK_Button As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Cancel_Button As DevComponents.DotNetBar.ButtonX
End Class
