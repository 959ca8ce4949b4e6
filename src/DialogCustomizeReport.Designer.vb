Partial Class DialogCustomizeReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogCustomizeReport))
        Me.panelTop = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerA_HeaderBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerA_TitleTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerA_DateTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ColorPickerA_LinesColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerA_TableColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ColorPickerA_FooterBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerA_FooterBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.panelTemplateACStyle = New System.Windows.Forms.Panel
        Me.panelTemplateBStyle = New System.Windows.Forms.Panel
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerB_DetailsBoxBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerB_DetailsBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerB_FooterBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerB_HeaderBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerB_FooterBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerB_TitleTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.Label8 = New System.Windows.Forms.Label
        Me.ColorPickerB_DateTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerB_LinesColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerB_TableColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.panelTemplateDStyle = New System.Windows.Forms.Panel
        Me.ColorPickerD_SummaryBoxBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_SummaryBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_DetailsBoxBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_DetailsBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_FooterBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerD_HeaderBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_FooterBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerD_TitleTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.Label13 = New System.Windows.Forms.Label
        Me.ColorPickerD_DateTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerD_LinesColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerD_TableColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.ReportEditor = New QualeTix.ReportStyleEditor
        Me.panelTemplateInv = New System.Windows.Forms.Panel
        Me.ColorPickerInv_FooterTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.txtInvFooter = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerInv_BillingShippingBorderColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerInv_BillingShippingBoxColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerInv_PaymentMethodTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerInv_CompanyNameColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerInv_NotesTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerInv_InvoiceTextColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX
        Me.Label18 = New System.Windows.Forms.Label
        Me.ColorPickerInv_InvoiceDetailsColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX
        Me.ColorPickerInv_LinesColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerInv_TableColor = New DevComponents.DotNetBar.ColorPickerButton
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX
        Me.panelTop.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.panelTemplateACStyle.SuspendLayout()
        Me.panelTemplateBStyle.SuspendLayout()
        Me.panelTemplateDStyle.SuspendLayout()
        Me.panelTemplateInv.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelTop
        '
        Me.panelTop.BackgroundImage = CType(resources.GetObject("panelTop.BackgroundImage"), System.Drawing.Image)
        Me.panelTop.Controls.Add(Me.Label2)
        Me.panelTop.Controls.Add(Me.LabelX1)
        Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTop.Location = New System.Drawing.Point(0, 0)
        Me.panelTop.Name = "panelTop"
        Me.panelTop.Size = New System.Drawing.Size(685, 74)
        Me.panelTop.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Customize Report"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelX1.Location = New System.Drawing.Point(12, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(383, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Customize report style"
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(2, 21)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(163, 17)
        Me.LabelX2.TabIndex = 6
        Me.LabelX2.Text = "Header box  background color :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerA_HeaderBoxColor
        '
        Me.ColorPickerA_HeaderBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_HeaderBoxColor.AutoExpandOnClick = True
        Me.ColorPickerA_HeaderBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_HeaderBoxColor.Image = CType(resources.GetObject("ColorPickerA_HeaderBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_HeaderBoxColor.Location = New System.Drawing.Point(173, 15)
        Me.ColorPickerA_HeaderBoxColor.Name = "ColorPickerA_HeaderBoxColor"
        Me.ColorPickerA_HeaderBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_HeaderBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_HeaderBoxColor.TabIndex = 7
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(2, 52)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(163, 17)
        Me.LabelX3.TabIndex = 8
        Me.LabelX3.Text = "Report title text color :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerA_TitleTextColor
        '
        Me.ColorPickerA_TitleTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_TitleTextColor.AutoExpandOnClick = True
        Me.ColorPickerA_TitleTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_TitleTextColor.Image = CType(resources.GetObject("ColorPickerA_TitleTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_TitleTextColor.Location = New System.Drawing.Point(173, 46)
        Me.ColorPickerA_TitleTextColor.Name = "ColorPickerA_TitleTextColor"
        Me.ColorPickerA_TitleTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_TitleTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_TitleTextColor.TabIndex = 9
        '
        'ColorPickerA_DateTextColor
        '
        Me.ColorPickerA_DateTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_DateTextColor.AutoExpandOnClick = True
        Me.ColorPickerA_DateTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_DateTextColor.Image = CType(resources.GetObject("ColorPickerA_DateTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_DateTextColor.Location = New System.Drawing.Point(173, 77)
        Me.ColorPickerA_DateTextColor.Name = "ColorPickerA_DateTextColor"
        Me.ColorPickerA_DateTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_DateTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_DateTextColor.TabIndex = 11
        '
        'LabelX4
        '
        Me.LabelX4.Location = New System.Drawing.Point(2, 83)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(163, 17)
        Me.LabelX4.TabIndex = 10
        Me.LabelX4.Text = "Print date text color :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Header"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Table"
        '
        'ColorPickerA_LinesColor
        '
        Me.ColorPickerA_LinesColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_LinesColor.AutoExpandOnClick = True
        Me.ColorPickerA_LinesColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_LinesColor.Image = CType(resources.GetObject("ColorPickerA_LinesColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_LinesColor.Location = New System.Drawing.Point(173, 162)
        Me.ColorPickerA_LinesColor.Name = "ColorPickerA_LinesColor"
        Me.ColorPickerA_LinesColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_LinesColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_LinesColor.TabIndex = 17
        '
        'LabelX5
        '
        Me.LabelX5.Location = New System.Drawing.Point(2, 168)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(163, 17)
        Me.LabelX5.TabIndex = 16
        Me.LabelX5.Text = "Lines color :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerA_TableColor
        '
        Me.ColorPickerA_TableColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_TableColor.AutoExpandOnClick = True
        Me.ColorPickerA_TableColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_TableColor.Image = CType(resources.GetObject("ColorPickerA_TableColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_TableColor.Location = New System.Drawing.Point(173, 131)
        Me.ColorPickerA_TableColor.Name = "ColorPickerA_TableColor"
        Me.ColorPickerA_TableColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_TableColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_TableColor.TabIndex = 15
        '
        'LabelX6
        '
        Me.LabelX6.Location = New System.Drawing.Point(2, 137)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(163, 17)
        Me.LabelX6.TabIndex = 14
        Me.LabelX6.Text = "Table color :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "_________________________________"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "_________________________________"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 207)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Footer"
        '
        'ColorPickerA_FooterBorderColor
        '
        Me.ColorPickerA_FooterBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_FooterBorderColor.AutoExpandOnClick = True
        Me.ColorPickerA_FooterBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_FooterBorderColor.Image = CType(resources.GetObject("ColorPickerA_FooterBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_FooterBorderColor.Location = New System.Drawing.Point(174, 248)
        Me.ColorPickerA_FooterBorderColor.Name = "ColorPickerA_FooterBorderColor"
        Me.ColorPickerA_FooterBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_FooterBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_FooterBorderColor.TabIndex = 24
        '
        'LabelX7
        '
        Me.LabelX7.Location = New System.Drawing.Point(2, 254)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(164, 17)
        Me.LabelX7.TabIndex = 23
        Me.LabelX7.Text = "Footer border color :"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerA_FooterBoxColor
        '
        Me.ColorPickerA_FooterBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerA_FooterBoxColor.AutoExpandOnClick = True
        Me.ColorPickerA_FooterBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerA_FooterBoxColor.Image = CType(resources.GetObject("ColorPickerA_FooterBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerA_FooterBoxColor.Location = New System.Drawing.Point(174, 217)
        Me.ColorPickerA_FooterBoxColor.Name = "ColorPickerA_FooterBoxColor"
        Me.ColorPickerA_FooterBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerA_FooterBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerA_FooterBoxColor.TabIndex = 22
        '
        'LabelX8
        '
        Me.LabelX8.Location = New System.Drawing.Point(2, 223)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(164, 17)
        Me.LabelX8.TabIndex = 21
        Me.LabelX8.Text = "Footer box  background color :"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(510, 772)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(163, 35)
        Me.TableLayoutPanel2.TabIndex = 88
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(84, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 28)
        Me.Cancel_Button.TabIndex = 9
        Me.Cancel_Button.Text = "    Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 28)
        Me.OK_Button.TabIndex = 8
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'panelTemplateACStyle
        '
        Me.panelTemplateACStyle.Controls.Add(Me.Label1)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX2)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_FooterBorderColor)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_HeaderBoxColor)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX7)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX3)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_FooterBoxColor)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_TitleTextColor)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX8)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX4)
        Me.panelTemplateACStyle.Controls.Add(Me.Label6)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_DateTextColor)
        Me.panelTemplateACStyle.Controls.Add(Me.Label5)
        Me.panelTemplateACStyle.Controls.Add(Me.Label3)
        Me.panelTemplateACStyle.Controls.Add(Me.Label4)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX6)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_LinesColor)
        Me.panelTemplateACStyle.Controls.Add(Me.ColorPickerA_TableColor)
        Me.panelTemplateACStyle.Controls.Add(Me.LabelX5)
        Me.panelTemplateACStyle.Location = New System.Drawing.Point(220, 85)
        Me.panelTemplateACStyle.Name = "panelTemplateACStyle"
        Me.panelTemplateACStyle.Size = New System.Drawing.Size(220, 282)
        Me.panelTemplateACStyle.TabIndex = 89
        '
        'panelTemplateBStyle
        '
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX17)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_DetailsBoxBorderColor)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX16)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_DetailsBoxColor)
        Me.panelTemplateBStyle.Controls.Add(Me.Label7)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX9)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_FooterBorderColor)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_HeaderBoxColor)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX10)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX11)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_FooterBoxColor)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_TitleTextColor)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX12)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX13)
        Me.panelTemplateBStyle.Controls.Add(Me.Label8)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_DateTextColor)
        Me.panelTemplateBStyle.Controls.Add(Me.Label9)
        Me.panelTemplateBStyle.Controls.Add(Me.Label10)
        Me.panelTemplateBStyle.Controls.Add(Me.Label11)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX14)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_LinesColor)
        Me.panelTemplateBStyle.Controls.Add(Me.ColorPickerB_TableColor)
        Me.panelTemplateBStyle.Controls.Add(Me.LabelX15)
        Me.panelTemplateBStyle.Location = New System.Drawing.Point(0, 339)
        Me.panelTemplateBStyle.Name = "panelTemplateBStyle"
        Me.panelTemplateBStyle.Size = New System.Drawing.Size(220, 347)
        Me.panelTemplateBStyle.TabIndex = 90
        '
        'LabelX17
        '
        Me.LabelX17.Location = New System.Drawing.Point(2, 145)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(163, 17)
        Me.LabelX17.TabIndex = 27
        Me.LabelX17.Text = "Details box border color :"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerB_DetailsBoxBorderColor
        '
        Me.ColorPickerB_DetailsBoxBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_DetailsBoxBorderColor.AutoExpandOnClick = True
        Me.ColorPickerB_DetailsBoxBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_DetailsBoxBorderColor.Image = CType(resources.GetObject("ColorPickerB_DetailsBoxBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_DetailsBoxBorderColor.Location = New System.Drawing.Point(173, 139)
        Me.ColorPickerB_DetailsBoxBorderColor.Name = "ColorPickerB_DetailsBoxBorderColor"
        Me.ColorPickerB_DetailsBoxBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_DetailsBoxBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_DetailsBoxBorderColor.TabIndex = 28
        '
        'LabelX16
        '
        Me.LabelX16.Location = New System.Drawing.Point(2, 114)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(163, 17)
        Me.LabelX16.TabIndex = 25
        Me.LabelX16.Text = "Details box  background color :"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerB_DetailsBoxColor
        '
        Me.ColorPickerB_DetailsBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_DetailsBoxColor.AutoExpandOnClick = True
        Me.ColorPickerB_DetailsBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_DetailsBoxColor.Image = CType(resources.GetObject("ColorPickerB_DetailsBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_DetailsBoxColor.Location = New System.Drawing.Point(173, 108)
        Me.ColorPickerB_DetailsBoxColor.Name = "ColorPickerB_DetailsBoxColor"
        Me.ColorPickerB_DetailsBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_DetailsBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_DetailsBoxColor.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Header"
        '
        'LabelX9
        '
        Me.LabelX9.Location = New System.Drawing.Point(2, 21)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(163, 17)
        Me.LabelX9.TabIndex = 6
        Me.LabelX9.Text = "Header box  background color :"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerB_FooterBorderColor
        '
        Me.ColorPickerB_FooterBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_FooterBorderColor.AutoExpandOnClick = True
        Me.ColorPickerB_FooterBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_FooterBorderColor.Image = CType(resources.GetObject("ColorPickerB_FooterBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_FooterBorderColor.Location = New System.Drawing.Point(174, 314)
        Me.ColorPickerB_FooterBorderColor.Name = "ColorPickerB_FooterBorderColor"
        Me.ColorPickerB_FooterBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_FooterBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_FooterBorderColor.TabIndex = 24
        '
        'ColorPickerB_HeaderBoxColor
        '
        Me.ColorPickerB_HeaderBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_HeaderBoxColor.AutoExpandOnClick = True
        Me.ColorPickerB_HeaderBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_HeaderBoxColor.Image = CType(resources.GetObject("ColorPickerB_HeaderBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_HeaderBoxColor.Location = New System.Drawing.Point(173, 15)
        Me.ColorPickerB_HeaderBoxColor.Name = "ColorPickerB_HeaderBoxColor"
        Me.ColorPickerB_HeaderBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_HeaderBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_HeaderBoxColor.TabIndex = 7
        '
        'LabelX10
        '
        Me.LabelX10.Location = New System.Drawing.Point(2, 320)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(164, 17)
        Me.LabelX10.TabIndex = 23
        Me.LabelX10.Text = "Footer border color :"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX11
        '
        Me.LabelX11.Location = New System.Drawing.Point(2, 52)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(163, 17)
        Me.LabelX11.TabIndex = 8
        Me.LabelX11.Text = "Report title text color :"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerB_FooterBoxColor
        '
        Me.ColorPickerB_FooterBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_FooterBoxColor.AutoExpandOnClick = True
        Me.ColorPickerB_FooterBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_FooterBoxColor.Image = CType(resources.GetObject("ColorPickerB_FooterBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_FooterBoxColor.Location = New System.Drawing.Point(174, 283)
        Me.ColorPickerB_FooterBoxColor.Name = "ColorPickerB_FooterBoxColor"
        Me.ColorPickerB_FooterBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_FooterBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_FooterBoxColor.TabIndex = 22
        '
        'ColorPickerB_TitleTextColor
        '
        Me.ColorPickerB_TitleTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_TitleTextColor.AutoExpandOnClick = True
        Me.ColorPickerB_TitleTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_TitleTextColor.Image = CType(resources.GetObject("ColorPickerB_TitleTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_TitleTextColor.Location = New System.Drawing.Point(173, 46)
        Me.ColorPickerB_TitleTextColor.Name = "ColorPickerB_TitleTextColor"
        Me.ColorPickerB_TitleTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_TitleTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_TitleTextColor.TabIndex = 9
        '
        'LabelX12
        '
        Me.LabelX12.Location = New System.Drawing.Point(2, 289)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(164, 17)
        Me.LabelX12.TabIndex = 21
        Me.LabelX12.Text = "Footer box  background color :"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX13
        '
        Me.LabelX13.Location = New System.Drawing.Point(2, 83)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(163, 17)
        Me.LabelX13.TabIndex = 10
        Me.LabelX13.Text = "Print date text color :"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 273)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Footer"
        '
        'ColorPickerB_DateTextColor
        '
        Me.ColorPickerB_DateTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_DateTextColor.AutoExpandOnClick = True
        Me.ColorPickerB_DateTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_DateTextColor.Image = CType(resources.GetObject("ColorPickerB_DateTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_DateTextColor.Location = New System.Drawing.Point(173, 77)
        Me.ColorPickerB_DateTextColor.Name = "ColorPickerB_DateTextColor"
        Me.ColorPickerB_DateTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_DateTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_DateTextColor.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 254)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(205, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "_________________________________"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 187)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Table"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(205, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "_________________________________"
        '
        'LabelX14
        '
        Me.LabelX14.Location = New System.Drawing.Point(2, 203)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(163, 17)
        Me.LabelX14.TabIndex = 14
        Me.LabelX14.Text = "Table color :"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerB_LinesColor
        '
        Me.ColorPickerB_LinesColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_LinesColor.AutoExpandOnClick = True
        Me.ColorPickerB_LinesColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_LinesColor.Image = CType(resources.GetObject("ColorPickerB_LinesColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_LinesColor.Location = New System.Drawing.Point(173, 228)
        Me.ColorPickerB_LinesColor.Name = "ColorPickerB_LinesColor"
        Me.ColorPickerB_LinesColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_LinesColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_LinesColor.TabIndex = 17
        '
        'ColorPickerB_TableColor
        '
        Me.ColorPickerB_TableColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerB_TableColor.AutoExpandOnClick = True
        Me.ColorPickerB_TableColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerB_TableColor.Image = CType(resources.GetObject("ColorPickerB_TableColor.Image"), System.Drawing.Image)
        Me.ColorPickerB_TableColor.Location = New System.Drawing.Point(173, 197)
        Me.ColorPickerB_TableColor.Name = "ColorPickerB_TableColor"
        Me.ColorPickerB_TableColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerB_TableColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerB_TableColor.TabIndex = 15
        '
        'LabelX15
        '
        Me.LabelX15.Location = New System.Drawing.Point(2, 234)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(163, 17)
        Me.LabelX15.TabIndex = 16
        Me.LabelX15.Text = "Lines color :"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'panelTemplateDStyle
        '
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_SummaryBoxBorderColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX28)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_SummaryBoxColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX27)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX18)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_DetailsBoxBorderColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX19)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_DetailsBoxColor)
        Me.panelTemplateDStyle.Controls.Add(Me.Label12)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX20)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_FooterBorderColor)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_HeaderBoxColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX21)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX22)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_FooterBoxColor)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_TitleTextColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX23)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX24)
        Me.panelTemplateDStyle.Controls.Add(Me.Label13)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_DateTextColor)
        Me.panelTemplateDStyle.Controls.Add(Me.Label14)
        Me.panelTemplateDStyle.Controls.Add(Me.Label15)
        Me.panelTemplateDStyle.Controls.Add(Me.Label16)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX25)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_LinesColor)
        Me.panelTemplateDStyle.Controls.Add(Me.ColorPickerD_TableColor)
        Me.panelTemplateDStyle.Controls.Add(Me.LabelX26)
        Me.panelTemplateDStyle.Location = New System.Drawing.Point(446, 85)
        Me.panelTemplateDStyle.Name = "panelTemplateDStyle"
        Me.panelTemplateDStyle.Size = New System.Drawing.Size(228, 419)
        Me.panelTemplateDStyle.TabIndex = 91
        '
        'ColorPickerD_SummaryBoxBorderColor
        '
        Me.ColorPickerD_SummaryBoxBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_SummaryBoxBorderColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_SummaryBoxBorderColor.AutoExpandOnClick = True
        Me.ColorPickerD_SummaryBoxBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_SummaryBoxBorderColor.Image = CType(resources.GetObject("ColorPickerD_SummaryBoxBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_SummaryBoxBorderColor.Location = New System.Drawing.Point(182, 317)
        Me.ColorPickerD_SummaryBoxBorderColor.Name = "ColorPickerD_SummaryBoxBorderColor"
        Me.ColorPickerD_SummaryBoxBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_SummaryBoxBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_SummaryBoxBorderColor.TabIndex = 32
        '
        'LabelX28
        '
        Me.LabelX28.Location = New System.Drawing.Point(2, 323)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(173, 17)
        Me.LabelX28.TabIndex = 31
        Me.LabelX28.Text = "Summary box  border color :"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_SummaryBoxColor
        '
        Me.ColorPickerD_SummaryBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_SummaryBoxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_SummaryBoxColor.AutoExpandOnClick = True
        Me.ColorPickerD_SummaryBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_SummaryBoxColor.Image = CType(resources.GetObject("ColorPickerD_SummaryBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_SummaryBoxColor.Location = New System.Drawing.Point(182, 286)
        Me.ColorPickerD_SummaryBoxColor.Name = "ColorPickerD_SummaryBoxColor"
        Me.ColorPickerD_SummaryBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_SummaryBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_SummaryBoxColor.TabIndex = 30
        '
        'LabelX27
        '
        Me.LabelX27.Location = New System.Drawing.Point(2, 292)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(173, 17)
        Me.LabelX27.TabIndex = 29
        Me.LabelX27.Text = "Summary box  background color :"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX18
        '
        Me.LabelX18.Location = New System.Drawing.Point(2, 145)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(172, 17)
        Me.LabelX18.TabIndex = 27
        Me.LabelX18.Text = "Details box  border  color :"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_DetailsBoxBorderColor
        '
        Me.ColorPickerD_DetailsBoxBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_DetailsBoxBorderColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_DetailsBoxBorderColor.AutoExpandOnClick = True
        Me.ColorPickerD_DetailsBoxBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_DetailsBoxBorderColor.Image = CType(resources.GetObject("ColorPickerD_DetailsBoxBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_DetailsBoxBorderColor.Location = New System.Drawing.Point(181, 139)
        Me.ColorPickerD_DetailsBoxBorderColor.Name = "ColorPickerD_DetailsBoxBorderColor"
        Me.ColorPickerD_DetailsBoxBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_DetailsBoxBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_DetailsBoxBorderColor.TabIndex = 28
        '
        'LabelX19
        '
        Me.LabelX19.Location = New System.Drawing.Point(2, 114)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(172, 17)
        Me.LabelX19.TabIndex = 25
        Me.LabelX19.Text = "Details box  background color :"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_DetailsBoxColor
        '
        Me.ColorPickerD_DetailsBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_DetailsBoxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_DetailsBoxColor.AutoExpandOnClick = True
        Me.ColorPickerD_DetailsBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_DetailsBoxColor.Image = CType(resources.GetObject("ColorPickerD_DetailsBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_DetailsBoxColor.Location = New System.Drawing.Point(181, 108)
        Me.ColorPickerD_DetailsBoxColor.Name = "ColorPickerD_DetailsBoxColor"
        Me.ColorPickerD_DetailsBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_DetailsBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_DetailsBoxColor.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Header"
        '
        'LabelX20
        '
        Me.LabelX20.Location = New System.Drawing.Point(2, 21)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(172, 17)
        Me.LabelX20.TabIndex = 6
        Me.LabelX20.Text = "Header box  background color :"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_FooterBorderColor
        '
        Me.ColorPickerD_FooterBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_FooterBorderColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_FooterBorderColor.AutoExpandOnClick = True
        Me.ColorPickerD_FooterBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_FooterBorderColor.Image = CType(resources.GetObject("ColorPickerD_FooterBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_FooterBorderColor.Location = New System.Drawing.Point(182, 379)
        Me.ColorPickerD_FooterBorderColor.Name = "ColorPickerD_FooterBorderColor"
        Me.ColorPickerD_FooterBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_FooterBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_FooterBorderColor.TabIndex = 24
        '
        'ColorPickerD_HeaderBoxColor
        '
        Me.ColorPickerD_HeaderBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_HeaderBoxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_HeaderBoxColor.AutoExpandOnClick = True
        Me.ColorPickerD_HeaderBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_HeaderBoxColor.Image = CType(resources.GetObject("ColorPickerD_HeaderBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_HeaderBoxColor.Location = New System.Drawing.Point(181, 15)
        Me.ColorPickerD_HeaderBoxColor.Name = "ColorPickerD_HeaderBoxColor"
        Me.ColorPickerD_HeaderBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_HeaderBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_HeaderBoxColor.TabIndex = 7
        '
        'LabelX21
        '
        Me.LabelX21.Location = New System.Drawing.Point(2, 385)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(173, 17)
        Me.LabelX21.TabIndex = 23
        Me.LabelX21.Text = "Footer border color :"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX22
        '
        Me.LabelX22.Location = New System.Drawing.Point(2, 52)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(172, 17)
        Me.LabelX22.TabIndex = 8
        Me.LabelX22.Text = "Report title text color :"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_FooterBoxColor
        '
        Me.ColorPickerD_FooterBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_FooterBoxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_FooterBoxColor.AutoExpandOnClick = True
        Me.ColorPickerD_FooterBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_FooterBoxColor.Image = CType(resources.GetObject("ColorPickerD_FooterBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_FooterBoxColor.Location = New System.Drawing.Point(182, 348)
        Me.ColorPickerD_FooterBoxColor.Name = "ColorPickerD_FooterBoxColor"
        Me.ColorPickerD_FooterBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_FooterBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_FooterBoxColor.TabIndex = 22
        '
        'ColorPickerD_TitleTextColor
        '
        Me.ColorPickerD_TitleTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_TitleTextColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_TitleTextColor.AutoExpandOnClick = True
        Me.ColorPickerD_TitleTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_TitleTextColor.Image = CType(resources.GetObject("ColorPickerD_TitleTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_TitleTextColor.Location = New System.Drawing.Point(181, 46)
        Me.ColorPickerD_TitleTextColor.Name = "ColorPickerD_TitleTextColor"
        Me.ColorPickerD_TitleTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_TitleTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_TitleTextColor.TabIndex = 9
        '
        'LabelX23
        '
        Me.LabelX23.Location = New System.Drawing.Point(2, 354)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(173, 17)
        Me.LabelX23.TabIndex = 21
        Me.LabelX23.Text = "Footer box  background color :"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.Location = New System.Drawing.Point(2, 83)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(172, 17)
        Me.LabelX24.TabIndex = 10
        Me.LabelX24.Text = "Print date text color :"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 273)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Footer"
        '
        'ColorPickerD_DateTextColor
        '
        Me.ColorPickerD_DateTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_DateTextColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_DateTextColor.AutoExpandOnClick = True
        Me.ColorPickerD_DateTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_DateTextColor.Image = CType(resources.GetObject("ColorPickerD_DateTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_DateTextColor.Location = New System.Drawing.Point(181, 77)
        Me.ColorPickerD_DateTextColor.Name = "ColorPickerD_DateTextColor"
        Me.ColorPickerD_DateTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_DateTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_DateTextColor.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 254)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(217, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "___________________________________"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 187)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Table"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(217, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "___________________________________"
        '
        'LabelX25
        '
        Me.LabelX25.Location = New System.Drawing.Point(2, 203)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(172, 17)
        Me.LabelX25.TabIndex = 14
        Me.LabelX25.Text = "Table color :"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerD_LinesColor
        '
        Me.ColorPickerD_LinesColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_LinesColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_LinesColor.AutoExpandOnClick = True
        Me.ColorPickerD_LinesColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_LinesColor.Image = CType(resources.GetObject("ColorPickerD_LinesColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_LinesColor.Location = New System.Drawing.Point(181, 228)
        Me.ColorPickerD_LinesColor.Name = "ColorPickerD_LinesColor"
        Me.ColorPickerD_LinesColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_LinesColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_LinesColor.TabIndex = 17
        '
        'ColorPickerD_TableColor
        '
        Me.ColorPickerD_TableColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerD_TableColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerD_TableColor.AutoExpandOnClick = True
        Me.ColorPickerD_TableColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerD_TableColor.Image = CType(resources.GetObject("ColorPickerD_TableColor.Image"), System.Drawing.Image)
        Me.ColorPickerD_TableColor.Location = New System.Drawing.Point(181, 197)
        Me.ColorPickerD_TableColor.Name = "ColorPickerD_TableColor"
        Me.ColorPickerD_TableColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerD_TableColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerD_TableColor.TabIndex = 15
        '
        'LabelX26
        '
        Me.LabelX26.Location = New System.Drawing.Point(2, 234)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(172, 17)
        Me.LabelX26.TabIndex = 16
        Me.LabelX26.Text = "Lines color :"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ReportEditor
        '
        Me.ReportEditor.BackColor = System.Drawing.Color.White
        Me.ReportEditor.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportEditor.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportEditor.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportEditor.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportEditor.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportEditor.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportEditor.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportEditor.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportEditor.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportEditor.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportEditor.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportEditor.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportEditor.InvTextColor = System.Drawing.Color.Black
        Me.ReportEditor.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportEditor.Location = New System.Drawing.Point(11, 84)
        Me.ReportEditor.Name = "ReportEditor"
        Me.ReportEditor.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportEditor.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportEditor.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateA
        Me.ReportEditor.Size = New System.Drawing.Size(204, 246)
        Me.ReportEditor.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportEditor.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportEditor.TabIndex = 5
        Me.ReportEditor.TitleTextColor = System.Drawing.Color.White
        '
        'panelTemplateInv
        '
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_FooterTextColor)
        Me.panelTemplateInv.Controls.Add(Me.txtInvFooter)
        Me.panelTemplateInv.Controls.Add(Me.LabelX38)
        Me.panelTemplateInv.Controls.Add(Me.LabelX36)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_BillingShippingBorderColor)
        Me.panelTemplateInv.Controls.Add(Me.LabelX37)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_BillingShippingBoxColor)
        Me.panelTemplateInv.Controls.Add(Me.Label17)
        Me.panelTemplateInv.Controls.Add(Me.LabelX29)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_PaymentMethodTextColor)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_CompanyNameColor)
        Me.panelTemplateInv.Controls.Add(Me.LabelX30)
        Me.panelTemplateInv.Controls.Add(Me.LabelX31)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_NotesTextColor)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_InvoiceTextColor)
        Me.panelTemplateInv.Controls.Add(Me.LabelX32)
        Me.panelTemplateInv.Controls.Add(Me.LabelX33)
        Me.panelTemplateInv.Controls.Add(Me.Label18)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_InvoiceDetailsColor)
        Me.panelTemplateInv.Controls.Add(Me.Label19)
        Me.panelTemplateInv.Controls.Add(Me.Label20)
        Me.panelTemplateInv.Controls.Add(Me.Label21)
        Me.panelTemplateInv.Controls.Add(Me.LabelX34)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_LinesColor)
        Me.panelTemplateInv.Controls.Add(Me.ColorPickerInv_TableColor)
        Me.panelTemplateInv.Controls.Add(Me.LabelX35)
        Me.panelTemplateInv.Location = New System.Drawing.Point(220, 371)
        Me.panelTemplateInv.Name = "panelTemplateInv"
        Me.panelTemplateInv.Size = New System.Drawing.Size(220, 406)
        Me.panelTemplateInv.TabIndex = 92
        '
        'ColorPickerInv_FooterTextColor
        '
        Me.ColorPickerInv_FooterTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_FooterTextColor.AutoExpandOnClick = True
        Me.ColorPickerInv_FooterTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_FooterTextColor.Image = CType(resources.GetObject("ColorPickerInv_FooterTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_FooterTextColor.Location = New System.Drawing.Point(174, 370)
        Me.ColorPickerInv_FooterTextColor.Name = "ColorPickerInv_FooterTextColor"
        Me.ColorPickerInv_FooterTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_FooterTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_FooterTextColor.TabIndex = 35
        '
        'txtInvFooter
        '
        Me.txtInvFooter.Border.Class = "TextBoxBorder"
        Me.txtInvFooter.Location = New System.Drawing.Point(9, 372)
        Me.txtInvFooter.Name = "txtInvFooter"
        Me.txtInvFooter.Size = New System.Drawing.Size(157, 20)
        Me.txtInvFooter.TabIndex = 34
        '
        'LabelX38
        '
        Me.LabelX38.Location = New System.Drawing.Point(2, 353)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(69, 17)
        Me.LabelX38.TabIndex = 33
        Me.LabelX38.Text = "Footer text :"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX36
        '
        Me.LabelX36.Location = New System.Drawing.Point(2, 145)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(164, 17)
        Me.LabelX36.TabIndex = 31
        Me.LabelX36.Text = "Billing &&  Shipping boder  color :"
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerInv_BillingShippingBorderColor
        '
        Me.ColorPickerInv_BillingShippingBorderColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_BillingShippingBorderColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerInv_BillingShippingBorderColor.AutoExpandOnClick = True
        Me.ColorPickerInv_BillingShippingBorderColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_BillingShippingBorderColor.Image = CType(resources.GetObject("ColorPickerInv_BillingShippingBorderColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_BillingShippingBorderColor.Location = New System.Drawing.Point(173, 139)
        Me.ColorPickerInv_BillingShippingBorderColor.Name = "ColorPickerInv_BillingShippingBorderColor"
        Me.ColorPickerInv_BillingShippingBorderColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_BillingShippingBorderColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_BillingShippingBorderColor.TabIndex = 32
        '
        'LabelX37
        '
        Me.LabelX37.Location = New System.Drawing.Point(2, 114)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(164, 17)
        Me.LabelX37.TabIndex = 29
        Me.LabelX37.Text = "Billing &&  Shipping box  color :"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerInv_BillingShippingBoxColor
        '
        Me.ColorPickerInv_BillingShippingBoxColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_BillingShippingBoxColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPickerInv_BillingShippingBoxColor.AutoExpandOnClick = True
        Me.ColorPickerInv_BillingShippingBoxColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_BillingShippingBoxColor.Image = CType(resources.GetObject("ColorPickerInv_BillingShippingBoxColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_BillingShippingBoxColor.Location = New System.Drawing.Point(173, 108)
        Me.ColorPickerInv_BillingShippingBoxColor.Name = "ColorPickerInv_BillingShippingBoxColor"
        Me.ColorPickerInv_BillingShippingBoxColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_BillingShippingBoxColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_BillingShippingBoxColor.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Header"
        '
        'LabelX29
        '
        Me.LabelX29.Location = New System.Drawing.Point(2, 21)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(163, 17)
        Me.LabelX29.TabIndex = 6
        Me.LabelX29.Text = "Company name  text color :"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerInv_PaymentMethodTextColor
        '
        Me.ColorPickerInv_PaymentMethodTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_PaymentMethodTextColor.AutoExpandOnClick = True
        Me.ColorPickerInv_PaymentMethodTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_PaymentMethodTextColor.Image = CType(resources.GetObject("ColorPickerInv_PaymentMethodTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_PaymentMethodTextColor.Location = New System.Drawing.Point(174, 315)
        Me.ColorPickerInv_PaymentMethodTextColor.Name = "ColorPickerInv_PaymentMethodTextColor"
        Me.ColorPickerInv_PaymentMethodTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_PaymentMethodTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_PaymentMethodTextColor.TabIndex = 24
        '
        'ColorPickerInv_CompanyNameColor
        '
        Me.ColorPickerInv_CompanyNameColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_CompanyNameColor.AutoExpandOnClick = True
        Me.ColorPickerInv_CompanyNameColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_CompanyNameColor.Image = CType(resources.GetObject("ColorPickerInv_CompanyNameColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_CompanyNameColor.Location = New System.Drawing.Point(173, 15)
        Me.ColorPickerInv_CompanyNameColor.Name = "ColorPickerInv_CompanyNameColor"
        Me.ColorPickerInv_CompanyNameColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_CompanyNameColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_CompanyNameColor.TabIndex = 7
        '
        'LabelX30
        '
        Me.LabelX30.Location = New System.Drawing.Point(2, 321)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(164, 17)
        Me.LabelX30.TabIndex = 23
        Me.LabelX30.Text = "Payment method text color :"
        Me.LabelX30.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX31
        '
        Me.LabelX31.Location = New System.Drawing.Point(2, 52)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(163, 17)
        Me.LabelX31.TabIndex = 8
        Me.LabelX31.Text = "Invoice text  color :"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerInv_NotesTextColor
        '
        Me.ColorPickerInv_NotesTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_NotesTextColor.AutoExpandOnClick = True
        Me.ColorPickerInv_NotesTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_NotesTextColor.Image = CType(resources.GetObject("ColorPickerInv_NotesTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_NotesTextColor.Location = New System.Drawing.Point(174, 284)
        Me.ColorPickerInv_NotesTextColor.Name = "ColorPickerInv_NotesTextColor"
        Me.ColorPickerInv_NotesTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_NotesTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_NotesTextColor.TabIndex = 22
        '
        'ColorPickerInv_InvoiceTextColor
        '
        Me.ColorPickerInv_InvoiceTextColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_InvoiceTextColor.AutoExpandOnClick = True
        Me.ColorPickerInv_InvoiceTextColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_InvoiceTextColor.Image = CType(resources.GetObject("ColorPickerInv_InvoiceTextColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_InvoiceTextColor.Location = New System.Drawing.Point(173, 46)
        Me.ColorPickerInv_InvoiceTextColor.Name = "ColorPickerInv_InvoiceTextColor"
        Me.ColorPickerInv_InvoiceTextColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_InvoiceTextColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_InvoiceTextColor.TabIndex = 9
        '
        'LabelX32
        '
        Me.LabelX32.Location = New System.Drawing.Point(2, 290)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(164, 17)
        Me.LabelX32.TabIndex = 21
        Me.LabelX32.Text = "Notes text color :"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX33
        '
        Me.LabelX33.Location = New System.Drawing.Point(2, 83)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(163, 17)
        Me.LabelX33.TabIndex = 10
        Me.LabelX33.Text = "Invoice details  text color :"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 274)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Footer"
        '
        'ColorPickerInv_InvoiceDetailsColor
        '
        Me.ColorPickerInv_InvoiceDetailsColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_InvoiceDetailsColor.AutoExpandOnClick = True
        Me.ColorPickerInv_InvoiceDetailsColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_InvoiceDetailsColor.Image = CType(resources.GetObject("ColorPickerInv_InvoiceDetailsColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_InvoiceDetailsColor.Location = New System.Drawing.Point(173, 77)
        Me.ColorPickerInv_InvoiceDetailsColor.Name = "ColorPickerInv_InvoiceDetailsColor"
        Me.ColorPickerInv_InvoiceDetailsColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_InvoiceDetailsColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_InvoiceDetailsColor.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 255)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(205, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "_________________________________"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Table"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 169)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(205, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "_________________________________"
        '
        'LabelX34
        '
        Me.LabelX34.Location = New System.Drawing.Point(2, 204)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(163, 17)
        Me.LabelX34.TabIndex = 14
        Me.LabelX34.Text = "Table color :"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ColorPickerInv_LinesColor
        '
        Me.ColorPickerInv_LinesColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_LinesColor.AutoExpandOnClick = True
        Me.ColorPickerInv_LinesColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_LinesColor.Image = CType(resources.GetObject("ColorPickerInv_LinesColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_LinesColor.Location = New System.Drawing.Point(173, 229)
        Me.ColorPickerInv_LinesColor.Name = "ColorPickerInv_LinesColor"
        Me.ColorPickerInv_LinesColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_LinesColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_LinesColor.TabIndex = 17
        '
        'ColorPickerInv_TableColor
        '
        Me.ColorPickerInv_TableColor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerInv_TableColor.AutoExpandOnClick = True
        Me.ColorPickerInv_TableColor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerInv_TableColor.Image = CType(resources.GetObject("ColorPickerInv_TableColor.Image"), System.Drawing.Image)
        Me.ColorPickerInv_TableColor.Location = New System.Drawing.Point(173, 198)
        Me.ColorPickerInv_TableColor.Name = "ColorPickerInv_TableColor"
        Me.ColorPickerInv_TableColor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerInv_TableColor.Size = New System.Drawing.Size(37, 23)
        Me.ColorPickerInv_TableColor.TabIndex = 15
        '
        'LabelX35
        '
        Me.LabelX35.Location = New System.Drawing.Point(2, 235)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(163, 17)
        Me.LabelX35.TabIndex = 16
        Me.LabelX35.Text = "Lines color :"
        Me.LabelX35.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'DialogCustomizeReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(685, 819)
        Me.Controls.Add(Me.panelTemplateInv)
        Me.Controls.Add(Me.panelTemplateDStyle)
        Me.Controls.Add(Me.panelTemplateBStyle)
        Me.Controls.Add(Me.panelTemplateACStyle)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.ReportEditor)
        Me.Controls.Add(Me.panelTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogCustomizeReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Report"
        Me.panelTop.ResumeLayout(False)
        Me.panelTop.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.panelTemplateACStyle.ResumeLayout(False)
        Me.panelTemplateACStyle.PerformLayout()
        Me.panelTemplateBStyle.ResumeLayout(False)
        Me.panelTemplateBStyle.PerformLayout()
        Me.panelTemplateDStyle.ResumeLayout(False)
        Me.panelTemplateDStyle.PerformLayout()
        Me.panelTemplateInv.ResumeLayout(False)
        Me.panelTemplateInv.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
