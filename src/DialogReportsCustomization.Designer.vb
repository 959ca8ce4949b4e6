<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogReportsCustomization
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
    Friend WithEvents ReportStyleEditor2 As ReportStyleEditor
    Friend WithEvents ReportStyleEditor3 As ReportStyleEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogReportsCustomization))
        Me.btnCustomStyle1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCustomStyle2 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCustomStyle3 = New DevComponents.DotNetBar.ButtonX()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCustomStyle5 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCustomStyle4 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.panelTop = New System.Windows.Forms.Panel()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.ReportStyleEditor1 = New QualeTix.ReportStyleEditor()
        Me.ReportStyleEditor2 = New QualeTix.ReportStyleEditor()
        Me.ReportStyleEditor3 = New QualeTix.ReportStyleEditor()
        Me.ReportStyleEditor4 = New QualeTix.ReportStyleEditor()
        Me.ReportStyleEditor5 = New QualeTix.ReportStyleEditor()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.panelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCustomStyle1
        '
        Me.btnCustomStyle1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCustomStyle1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCustomStyle1.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomStyle1.Location = New System.Drawing.Point(11, 341)
        Me.btnCustomStyle1.Name = "btnCustomStyle1"
        Me.btnCustomStyle1.Size = New System.Drawing.Size(75, 29)
        Me.btnCustomStyle1.TabIndex = 13
        Me.btnCustomStyle1.Text = "Customize..."
        '
        'btnCustomStyle2
        '
        Me.btnCustomStyle2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCustomStyle2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCustomStyle2.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomStyle2.Location = New System.Drawing.Point(231, 341)
        Me.btnCustomStyle2.Name = "btnCustomStyle2"
        Me.btnCustomStyle2.Size = New System.Drawing.Size(75, 29)
        Me.btnCustomStyle2.TabIndex = 14
        Me.btnCustomStyle2.Text = "Customize..."
        '
        'btnCustomStyle3
        '
        Me.btnCustomStyle3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCustomStyle3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCustomStyle3.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomStyle3.Location = New System.Drawing.Point(452, 341)
        Me.btnCustomStyle3.Name = "btnCustomStyle3"
        Me.btnCustomStyle3.Size = New System.Drawing.Size(75, 29)
        Me.btnCustomStyle3.TabIndex = 15
        Me.btnCustomStyle3.Text = "Customize..."
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(473, 630)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(183, 35)
        Me.TableLayoutPanel2.TabIndex = 87
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(94, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 28)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 28)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCustomStyle5
        '
        Me.btnCustomStyle5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCustomStyle5.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCustomStyle5.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomStyle5.Location = New System.Drawing.Point(231, 635)
        Me.btnCustomStyle5.Name = "btnCustomStyle5"
        Me.btnCustomStyle5.Size = New System.Drawing.Size(75, 29)
        Me.btnCustomStyle5.TabIndex = 98
        Me.btnCustomStyle5.Text = "Customize..."
        '
        'btnCustomStyle4
        '
        Me.btnCustomStyle4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCustomStyle4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btnCustomStyle4.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCustomStyle4.Location = New System.Drawing.Point(11, 635)
        Me.btnCustomStyle4.Name = "btnCustomStyle4"
        Me.btnCustomStyle4.Size = New System.Drawing.Size(75, 29)
        Me.btnCustomStyle4.TabIndex = 97
        Me.btnCustomStyle4.Text = "Customize..."
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelX1.Location = New System.Drawing.Point(12, 38)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(527, 19)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Customize reports style"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Customize Reports"
        '
        'panelTop
        '
        Me.panelTop.BackgroundImage = CType(resources.GetObject("panelTop.BackgroundImage"), System.Drawing.Image)
        Me.panelTop.Controls.Add(Me.Label2)
        Me.panelTop.Controls.Add(Me.LabelX1)
        Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelTop.Location = New System.Drawing.Point(0, 0)
        Me.panelTop.Name = "panelTop"
        Me.panelTop.Size = New System.Drawing.Size(667, 74)
        Me.panelTop.TabIndex = 3
        '
        'ReflectionImage1
        '
        '
        '
        '
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(442, 381)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(214, 230)
        Me.ReflectionImage1.TabIndex = 100
        '
        'ReportStyleEditor1
        '
        Me.ReportStyleEditor1.BackColor = System.Drawing.Color.White
        Me.ReportStyleEditor1.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor1.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor1.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor1.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportStyleEditor1.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor1.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor1.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor1.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor1.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportStyleEditor1.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor1.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor1.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor1.InvTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor1.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor1.Location = New System.Drawing.Point(11, 87)
        Me.ReportStyleEditor1.Name = "ReportStyleEditor1"
        Me.ReportStyleEditor1.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor1.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportStyleEditor1.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateA
        Me.ReportStyleEditor1.Size = New System.Drawing.Size(204, 246)
        Me.ReportStyleEditor1.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor1.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor1.TabIndex = 99
        Me.ReportStyleEditor1.TitleTextColor = System.Drawing.Color.White
        '
        'ReportStyleEditor2
        '
        Me.ReportStyleEditor2.BackColor = System.Drawing.Color.White
        Me.ReportStyleEditor2.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor2.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor2.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor2.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportStyleEditor2.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor2.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor2.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor2.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor2.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportStyleEditor2.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor2.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor2.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor2.InvTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor2.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor2.Location = New System.Drawing.Point(231, 87)
        Me.ReportStyleEditor2.Name = "ReportStyleEditor2"
        Me.ReportStyleEditor2.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor2.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportStyleEditor2.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateB
        Me.ReportStyleEditor2.Size = New System.Drawing.Size(204, 246)
        Me.ReportStyleEditor2.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor2.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor2.TabIndex = 5
        Me.ReportStyleEditor2.TitleTextColor = System.Drawing.Color.White
        '
        'ReportStyleEditor3
        '
        Me.ReportStyleEditor3.BackColor = System.Drawing.Color.White
        Me.ReportStyleEditor3.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor3.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor3.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor3.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportStyleEditor3.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor3.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor3.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor3.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor3.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportStyleEditor3.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor3.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor3.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor3.InvTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor3.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor3.Location = New System.Drawing.Point(452, 87)
        Me.ReportStyleEditor3.Name = "ReportStyleEditor3"
        Me.ReportStyleEditor3.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor3.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportStyleEditor3.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateC
        Me.ReportStyleEditor3.Size = New System.Drawing.Size(204, 246)
        Me.ReportStyleEditor3.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor3.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor3.TabIndex = 6
        Me.ReportStyleEditor3.TitleTextColor = System.Drawing.Color.White
        '
        'ReportStyleEditor4
        '
        Me.ReportStyleEditor4.BackColor = System.Drawing.Color.White
        Me.ReportStyleEditor4.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor4.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor4.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor4.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportStyleEditor4.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor4.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor4.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor4.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor4.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportStyleEditor4.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor4.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor4.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor4.InvTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor4.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor4.Location = New System.Drawing.Point(11, 381)
        Me.ReportStyleEditor4.Name = "ReportStyleEditor4"
        Me.ReportStyleEditor4.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor4.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportStyleEditor4.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateD
        Me.ReportStyleEditor4.Size = New System.Drawing.Size(204, 246)
        Me.ReportStyleEditor4.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor4.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor4.TabIndex = 88
        Me.ReportStyleEditor4.TitleTextColor = System.Drawing.Color.White
        '
        'ReportStyleEditor5
        '
        Me.ReportStyleEditor5.BackColor = System.Drawing.Color.White
        Me.ReportStyleEditor5.boxDataColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor5.boxDetailsBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor5.boxDetailsColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor5.boxHeaderColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportStyleEditor5.FooterBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor5.FooterColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor5.InvCompanyInfoColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor5.InvCompanyNameTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor5.InvFooterText = "THANK YOU FOR YOUR BUSINESS"
        Me.ReportStyleEditor5.InvFooterTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor5.InvNotesTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor5.InvPaymentMethodTextColor = System.Drawing.SystemColors.ControlText
        Me.ReportStyleEditor5.InvTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor5.LinesColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ReportStyleEditor5.Location = New System.Drawing.Point(231, 381)
        Me.ReportStyleEditor5.Name = "ReportStyleEditor5"
        Me.ReportStyleEditor5.PageNumTextColor = System.Drawing.Color.Black
        Me.ReportStyleEditor5.PrintDateTextColor = System.Drawing.Color.White
        Me.ReportStyleEditor5.ReportTemplate = QualeTix.ReportStyleEditor.Template.TemplateInv
        Me.ReportStyleEditor5.Size = New System.Drawing.Size(204, 246)
        Me.ReportStyleEditor5.SummaryBoxBorderColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.ReportStyleEditor5.SummaryBoxColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ReportStyleEditor5.TabIndex = 89
        Me.ReportStyleEditor5.TitleTextColor = System.Drawing.Color.White
        '
        'DialogReportsCustomization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(667, 677)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.Controls.Add(Me.ReportStyleEditor1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.ReportStyleEditor2)
        Me.Controls.Add(Me.btnCustomStyle5)
        Me.Controls.Add(Me.panelTop)
        Me.Controls.Add(Me.ReportStyleEditor3)
        Me.Controls.Add(Me.btnCustomStyle3)
        Me.Controls.Add(Me.btnCustomStyle4)
        Me.Controls.Add(Me.btnCustomStyle2)
        Me.Controls.Add(Me.ReportStyleEditor4)
        Me.Controls.Add(Me.btnCustomStyle1)
        Me.Controls.Add(Me.ReportStyleEditor5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogReportsCustomization"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customize Reports"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.panelTop.ResumeLayout(False)
        Me.panelTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCustomStyle1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCustomStyle2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCustomStyle3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCustomStyle5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCustomStyle4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReportStyleEditor5 As QualeTix.ReportStyleEditor
    Friend WithEvents ReportStyleEditor4 As QualeTix.ReportStyleEditor
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents panelTop As System.Windows.Forms.Panel
    Friend WithEvents ReportStyleEditor1 As QualeTix.ReportStyleEditor
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
End Class
