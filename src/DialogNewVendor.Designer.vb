<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogNewVendor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogNewVendor))
        Me.txtBusinessName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txtContactName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txtNotes = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.txtZIP = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.txtCountry = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.txtState = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.txtCity = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtAddress1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.PanelTop = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LblDescription = New DevComponents.DotNetBar.LabelX
        Me.LblTitle = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'txtBusinessName
        Me.txtBusinessName.Border.Class = "TextBoxBorder"
        Me.txtBusinessName.Location = New System.Drawing.Point(104, 82)
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Size = New System.Drawing.Size(192, 20)
        Me.txtBusinessName.TabIndex = 0
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.Location = New System.Drawing.Point(12, 85)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(85, 17)
        Me.LabelX1.TabIndex = 21
        Me.LabelX1.Text = "Business name :"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        'txtContactName
        Me.txtContactName.Border.Class = "TextBoxBorder"
        Me.txtContactName.Location = New System.Drawing.Point(390, 82)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(192, 20)
        Me.txtContactName.TabIndex = 1
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.Location = New System.Drawing.Point(302, 85)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(81, 17)
        Me.LabelX2.TabIndex = 24
        Me.LabelX2.Text = "Contact name :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        'txtNotes
        Me.txtNotes.Border.Class = "TextBoxBorder"
        Me.txtNotes.Location = New System.Drawing.Point(12, 265)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(570, 58)
        Me.txtNotes.TabIndex = 11
        'LabelX21
        Me.LabelX21.AutoSize = True
        Me.LabelX21.Location = New System.Drawing.Point(10, 246)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(41, 17)
        Me.LabelX21.TabIndex = 81
        Me.LabelX21.Text = "Notes :"
        'txtFax
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Location = New System.Drawing.Point(104, 212)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(192, 20)
        Me.txtFax.TabIndex = 10
        'LabelX12
        Me.LabelX12.AutoSize = True
        Me.LabelX12.Location = New System.Drawing.Point(68, 214)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(30, 17)
        Me.LabelX12.TabIndex = 79
        Me.LabelX12.Text = "Fax :"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        'txtEmail
        Me.txtEmail.Border.Class = "TextBoxBorder"
        Me.txtEmail.Location = New System.Drawing.Point(390, 186)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(192, 20)
        Me.txtEmail.TabIndex = 9
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.Location = New System.Drawing.Point(343, 189)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(40, 17)
        Me.LabelX11.TabIndex = 77
        Me.LabelX11.Text = "Email :"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        'txtPhone
        Me.txtPhone.Border.Class = "TextBoxBorder"
        Me.txtPhone.Location = New System.Drawing.Point(104, 186)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(192, 20)
        Me.txtPhone.TabIndex = 8
        'LabelX10
        Me.LabelX10.AutoSize = True
        Me.LabelX10.Location = New System.Drawing.Point(54, 189)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(43, 17)
        Me.LabelX10.TabIndex = 75
        Me.LabelX10.Text = "Phone :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        'txtZIP
        Me.txtZIP.Border.Class = "TextBoxBorder"
        Me.txtZIP.Location = New System.Drawing.Point(104, 160)
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.Size = New System.Drawing.Size(192, 20)
        Me.txtZIP.TabIndex = 6
        'LabelX9
        Me.LabelX9.AutoSize = True
        Me.LabelX9.Location = New System.Drawing.Point(6, 163)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(91, 17)
        Me.LabelX9.TabIndex = 73
        Me.LabelX9.Text = "ZIP/Postal Code :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        'txtCountry
        Me.txtCountry.Border.Class = "TextBoxBorder"
        Me.txtCountry.Location = New System.Drawing.Point(390, 160)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(192, 20)
        Me.txtCountry.TabIndex = 7
        'LabelX8
        Me.LabelX8.AutoSize = True
        Me.LabelX8.Location = New System.Drawing.Point(332, 163)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(51, 17)
        Me.LabelX8.TabIndex = 71
        Me.LabelX8.Text = "Country :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        'txtState
        Me.txtState.Border.Class = "TextBoxBorder"
        Me.txtState.Location = New System.Drawing.Point(390, 134)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(192, 20)
        Me.txtState.TabIndex = 5
        'LabelX7
        Me.LabelX7.AutoSize = True
        Me.LabelX7.Location = New System.Drawing.Point(345, 137)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(38, 17)
        Me.LabelX7.TabIndex = 69
        Me.LabelX7.Text = "State :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        'txtCity
        Me.txtCity.Border.Class = "TextBoxBorder"
        Me.txtCity.Location = New System.Drawing.Point(104, 134)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(192, 20)
        Me.txtCity.TabIndex = 4
        'LabelX6
        Me.LabelX6.AutoSize = True
        Me.LabelX6.Location = New System.Drawing.Point(65, 137)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(32, 17)
        Me.LabelX6.TabIndex = 67
        Me.LabelX6.Text = "City :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        'txtAddress2
        Me.txtAddress2.Border.Class = "TextBoxBorder"
        Me.txtAddress2.Location = New System.Drawing.Point(390, 108)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(192, 20)
        Me.txtAddress2.TabIndex = 3
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.Location = New System.Drawing.Point(322, 111)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(61, 17)
        Me.LabelX5.TabIndex = 65
        Me.LabelX5.Text = "Address 2 :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        'txtAddress1
        Me.txtAddress1.Border.Class = "TextBoxBorder"
        Me.txtAddress1.Location = New System.Drawing.Point(104, 108)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(192, 20)
        Me.txtAddress1.TabIndex = 2
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.Location = New System.Drawing.Point(36, 111)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(61, 17)
        Me.LabelX4.TabIndex = 63
        Me.LabelX4.Text = "Address 1 :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        'TableLayoutPanel1
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(399, 336)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel1.TabIndex = 83
        'btnCancel
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        'btnSave
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        'PanelTop
        Me.PanelTop.BackgroundImage = CType(resources.GetObject("PanelTop.BackgroundImage"), System.Drawing.Image)
        Me.PanelTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTop.Controls.Add(Me.PictureBox2)
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(592, 70)
        Me.PanelTop.TabIndex = 181
        'PictureBox2
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(15, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 43)
        Me.PictureBox2.TabIndex = 179
        Me.PictureBox2.TabStop = False
        'LblDescription
        Me.LblDescription.BackColor = System.Drawing.Color.Transparent
        Me.LblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescription.Location = New System.Drawing.Point(57, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(525, 23)
        Me.LblDescription.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.LblDescription.TabIndex = 177
        Me.LblDescription.Text = "Add new vendor information"
        'LblTitle
        Me.LblTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(56, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(285, 23)
        Me.LblTitle.TabIndex = 176
        Me.LblTitle.Text = "New Vendor"
        'DialogNewVendor
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 383)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.LabelX21)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.LabelX12)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.LabelX11)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.LabelX10)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.txtContactName)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.txtBusinessName)
        Me.Controls.Add(Me.LabelX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogNewVendor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Vendor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBusinessName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtContactName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNotes As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtZIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCountry As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtState As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblDescription As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblTitle As DevComponents.DotNetBar.LabelX
End Class
