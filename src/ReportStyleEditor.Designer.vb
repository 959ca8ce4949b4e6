<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportStyleEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportStyleEditor))
        Me.TemplateA = New System.Windows.Forms.Panel
        Me.footerborder1 = New System.Windows.Forms.Panel
        Me.footer1 = New System.Windows.Forms.Panel
        Me.LblPageNum1 = New System.Windows.Forms.Label
        Me.line6 = New System.Windows.Forms.Panel
        Me.line5 = New System.Windows.Forms.Panel
        Me.line4 = New System.Windows.Forms.Panel
        Me.line3 = New System.Windows.Forms.Panel
        Me.line7 = New System.Windows.Forms.Panel
        Me.line2 = New System.Windows.Forms.Panel
        Me.coloredField3 = New System.Windows.Forms.Panel
        Me.coloredField2 = New System.Windows.Forms.Panel
        Me.coloredField1 = New System.Windows.Forms.Panel
        Me.line1 = New System.Windows.Forms.Panel
        Me.headerBox1 = New System.Windows.Forms.Panel
        Me.LblPrintDate1 = New System.Windows.Forms.Label
        Me.LblTitle1 = New System.Windows.Forms.Label
        Me.TemplateB = New System.Windows.Forms.Panel
        Me.detailsBorder1 = New System.Windows.Forms.Panel
        Me.detailsBox1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.footerborder2 = New System.Windows.Forms.Panel
        Me.footer2 = New System.Windows.Forms.Panel
        Me.LblPageNum2 = New System.Windows.Forms.Label
        Me.line9 = New System.Windows.Forms.Panel
        Me.coloredField6 = New System.Windows.Forms.Panel
        Me.coloredField5 = New System.Windows.Forms.Panel
        Me.coloredField4 = New System.Windows.Forms.Panel
        Me.line8 = New System.Windows.Forms.Panel
        Me.headerBox2 = New System.Windows.Forms.Panel
        Me.LblPrintDate2 = New System.Windows.Forms.Label
        Me.LblTitle2 = New System.Windows.Forms.Label
        Me.TemplateD = New System.Windows.Forms.Panel
        Me.summaryBoxBorder = New System.Windows.Forms.Panel
        Me.summaryBox = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.detailsBorder2 = New System.Windows.Forms.Panel
        Me.detailsBox2 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.footerborder4 = New System.Windows.Forms.Panel
        Me.footer4 = New System.Windows.Forms.Panel
        Me.LblPageNum4 = New System.Windows.Forms.Label
        Me.line12 = New System.Windows.Forms.Panel
        Me.coloredField12 = New System.Windows.Forms.Panel
        Me.coloredField11 = New System.Windows.Forms.Panel
        Me.coloredField10 = New System.Windows.Forms.Panel
        Me.line11 = New System.Windows.Forms.Panel
        Me.headerBox4 = New System.Windows.Forms.Panel
        Me.LblPrintDate4 = New System.Windows.Forms.Label
        Me.LblTitle4 = New System.Windows.Forms.Label
        Me.TemplateInv = New System.Windows.Forms.Panel
        Me.LblPaymentMethod = New System.Windows.Forms.Label
        Me.LblNotes = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.txtInvPaymentMethod = New System.Windows.Forms.Label
        Me.txtInvNotes = New System.Windows.Forms.Label
        Me.line18 = New System.Windows.Forms.Panel
        Me.line17 = New System.Windows.Forms.Panel
        Me.line16 = New System.Windows.Forms.Panel
        Me.line15 = New System.Windows.Forms.Panel
        Me.line19 = New System.Windows.Forms.Panel
        Me.LblInvInfo6 = New System.Windows.Forms.Label
        Me.LblInvInfo5 = New System.Windows.Forms.Label
        Me.LblInvText = New System.Windows.Forms.Label
        Me.LblInvInfo4 = New System.Windows.Forms.Label
        Me.LblInvInfo3 = New System.Windows.Forms.Label
        Me.LblInvInfo2 = New System.Windows.Forms.Label
        Me.LblInvFooterText = New System.Windows.Forms.Label
        Me.LblInvInfo1 = New System.Windows.Forms.Label
        Me.LblInvCompanyName = New System.Windows.Forms.Label
        Me.detailsBorder3 = New System.Windows.Forms.Panel
        Me.detailsBox3 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.line14 = New System.Windows.Forms.Panel
        Me.coloredField15 = New System.Windows.Forms.Panel
        Me.coloredField14 = New System.Windows.Forms.Panel
        Me.coloredField13 = New System.Windows.Forms.Panel
        Me.line13 = New System.Windows.Forms.Panel
        Me.TemplateC = New System.Windows.Forms.Panel
        Me.footerborder3 = New System.Windows.Forms.Panel
        Me.footer3 = New System.Windows.Forms.Panel
        Me.LblPageNum3 = New System.Windows.Forms.Label
        Me.coloredField9 = New System.Windows.Forms.Panel
        Me.coloredField8 = New System.Windows.Forms.Panel
        Me.coloredField7 = New System.Windows.Forms.Panel
        Me.line10 = New System.Windows.Forms.Panel
        Me.headerBox3 = New System.Windows.Forms.Panel
        Me.LblPrintDate3 = New System.Windows.Forms.Label
        Me.LblTitle3 = New System.Windows.Forms.Label
        Me.TemplateA.SuspendLayout()
        Me.footerborder1.SuspendLayout()
        Me.footer1.SuspendLayout()
        Me.headerBox1.SuspendLayout()
        Me.TemplateB.SuspendLayout()
        Me.detailsBorder1.SuspendLayout()
        Me.detailsBox1.SuspendLayout()
        Me.footerborder2.SuspendLayout()
        Me.footer2.SuspendLayout()
        Me.headerBox2.SuspendLayout()
        Me.TemplateD.SuspendLayout()
        Me.summaryBoxBorder.SuspendLayout()
        Me.summaryBox.SuspendLayout()
        Me.detailsBorder2.SuspendLayout()
        Me.detailsBox2.SuspendLayout()
        Me.footerborder4.SuspendLayout()
        Me.footer4.SuspendLayout()
        Me.headerBox4.SuspendLayout()
        Me.TemplateInv.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.detailsBorder3.SuspendLayout()
        Me.detailsBox3.SuspendLayout()
        Me.TemplateC.SuspendLayout()
        Me.footerborder3.SuspendLayout()
        Me.footer3.SuspendLayout()
        Me.headerBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TemplateA
        '
        Me.TemplateA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TemplateA.Controls.Add(Me.footerborder1)
        Me.TemplateA.Controls.Add(Me.line6)
        Me.TemplateA.Controls.Add(Me.line5)
        Me.TemplateA.Controls.Add(Me.line4)
        Me.TemplateA.Controls.Add(Me.line3)
        Me.TemplateA.Controls.Add(Me.line7)
        Me.TemplateA.Controls.Add(Me.line2)
        Me.TemplateA.Controls.Add(Me.coloredField3)
        Me.TemplateA.Controls.Add(Me.coloredField2)
        Me.TemplateA.Controls.Add(Me.coloredField1)
        Me.TemplateA.Controls.Add(Me.line1)
        Me.TemplateA.Controls.Add(Me.headerBox1)
        Me.TemplateA.Location = New System.Drawing.Point(0, 0)
        Me.TemplateA.Name = "TemplateA"
        Me.TemplateA.Size = New System.Drawing.Size(204, 246)
        Me.TemplateA.TabIndex = 0
        '
        'footerborder1
        '
        Me.footerborder1.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.footerborder1.Controls.Add(Me.footer1)
        Me.footerborder1.Location = New System.Drawing.Point(3, 219)
        Me.footerborder1.Name = "footerborder1"
        Me.footerborder1.Padding = New System.Windows.Forms.Padding(1)
        Me.footerborder1.Size = New System.Drawing.Size(195, 18)
        Me.footerborder1.TabIndex = 15
        '
        'footer1
        '
        Me.footer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.footer1.Controls.Add(Me.LblPageNum1)
        Me.footer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.footer1.Location = New System.Drawing.Point(1, 1)
        Me.footer1.Name = "footer1"
        Me.footer1.Size = New System.Drawing.Size(193, 16)
        Me.footer1.TabIndex = 14
        '
        'LblPageNum1
        '
        Me.LblPageNum1.AutoSize = True
        Me.LblPageNum1.ForeColor = System.Drawing.Color.Black
        Me.LblPageNum1.Location = New System.Drawing.Point(128, 1)
        Me.LblPageNum1.Name = "LblPageNum1"
        Me.LblPageNum1.Size = New System.Drawing.Size(65, 13)
        Me.LblPageNum1.TabIndex = 15
        Me.LblPageNum1.Text = "Page N of M"
        '
        'line6
        '
        Me.line6.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line6.Location = New System.Drawing.Point(138, 178)
        Me.line6.Name = "line6"
        Me.line6.Size = New System.Drawing.Size(60, 1)
        Me.line6.TabIndex = 13
        '
        'line5
        '
        Me.line5.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line5.Location = New System.Drawing.Point(138, 166)
        Me.line5.Name = "line5"
        Me.line5.Size = New System.Drawing.Size(60, 1)
        Me.line5.TabIndex = 12
        '
        'line4
        '
        Me.line4.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line4.Location = New System.Drawing.Point(196, 155)
        Me.line4.Name = "line4"
        Me.line4.Size = New System.Drawing.Size(2, 35)
        Me.line4.TabIndex = 11
        '
        'line3
        '
        Me.line3.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line3.Location = New System.Drawing.Point(138, 155)
        Me.line3.Name = "line3"
        Me.line3.Size = New System.Drawing.Size(2, 35)
        Me.line3.TabIndex = 10
        '
        'line7
        '
        Me.line7.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line7.Location = New System.Drawing.Point(138, 189)
        Me.line7.Name = "line7"
        Me.line7.Size = New System.Drawing.Size(60, 2)
        Me.line7.TabIndex = 9
        '
        'line2
        '
        Me.line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line2.Location = New System.Drawing.Point(3, 154)
        Me.line2.Name = "line2"
        Me.line2.Size = New System.Drawing.Size(195, 2)
        Me.line2.TabIndex = 8
        '
        'coloredField3
        '
        Me.coloredField3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField3.Location = New System.Drawing.Point(160, 54)
        Me.coloredField3.Name = "coloredField3"
        Me.coloredField3.Size = New System.Drawing.Size(38, 100)
        Me.coloredField3.TabIndex = 7
        '
        'coloredField2
        '
        Me.coloredField2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField2.Location = New System.Drawing.Point(93, 54)
        Me.coloredField2.Name = "coloredField2"
        Me.coloredField2.Size = New System.Drawing.Size(38, 100)
        Me.coloredField2.TabIndex = 6
        '
        'coloredField1
        '
        Me.coloredField1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField1.Location = New System.Drawing.Point(24, 54)
        Me.coloredField1.Name = "coloredField1"
        Me.coloredField1.Size = New System.Drawing.Size(38, 100)
        Me.coloredField1.TabIndex = 5
        '
        'line1
        '
        Me.line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line1.Location = New System.Drawing.Point(3, 52)
        Me.line1.Name = "line1"
        Me.line1.Size = New System.Drawing.Size(195, 2)
        Me.line1.TabIndex = 4
        '
        'headerBox1
        '
        Me.headerBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.headerBox1.Controls.Add(Me.LblPrintDate1)
        Me.headerBox1.Controls.Add(Me.LblTitle1)
        Me.headerBox1.Location = New System.Drawing.Point(3, 3)
        Me.headerBox1.Name = "headerBox1"
        Me.headerBox1.Size = New System.Drawing.Size(196, 42)
        Me.headerBox1.TabIndex = 3
        '
        'LblPrintDate1
        '
        Me.LblPrintDate1.AutoSize = True
        Me.LblPrintDate1.ForeColor = System.Drawing.Color.White
        Me.LblPrintDate1.Location = New System.Drawing.Point(4, 5)
        Me.LblPrintDate1.Name = "LblPrintDate1"
        Me.LblPrintDate1.Size = New System.Drawing.Size(55, 13)
        Me.LblPrintDate1.TabIndex = 2
        Me.LblPrintDate1.Text = "Print Date"
        '
        'LblTitle1
        '
        Me.LblTitle1.AutoSize = True
        Me.LblTitle1.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle1.ForeColor = System.Drawing.Color.White
        Me.LblTitle1.Location = New System.Drawing.Point(74, 14)
        Me.LblTitle1.Name = "LblTitle1"
        Me.LblTitle1.Size = New System.Drawing.Size(124, 23)
        Me.LblTitle1.TabIndex = 1
        Me.LblTitle1.Text = "Report Title"
        '
        'TemplateB
        '
        Me.TemplateB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TemplateB.Controls.Add(Me.detailsBorder1)
        Me.TemplateB.Controls.Add(Me.footerborder2)
        Me.TemplateB.Controls.Add(Me.line9)
        Me.TemplateB.Controls.Add(Me.coloredField6)
        Me.TemplateB.Controls.Add(Me.coloredField5)
        Me.TemplateB.Controls.Add(Me.coloredField4)
        Me.TemplateB.Controls.Add(Me.line8)
        Me.TemplateB.Controls.Add(Me.headerBox2)
        Me.TemplateB.Location = New System.Drawing.Point(210, 0)
        Me.TemplateB.Name = "TemplateB"
        Me.TemplateB.Size = New System.Drawing.Size(204, 246)
        Me.TemplateB.TabIndex = 1
        '
        'detailsBorder1
        '
        Me.detailsBorder1.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.detailsBorder1.Controls.Add(Me.detailsBox1)
        Me.detailsBorder1.Location = New System.Drawing.Point(4, 52)
        Me.detailsBorder1.Name = "detailsBorder1"
        Me.detailsBorder1.Padding = New System.Windows.Forms.Padding(1)
        Me.detailsBorder1.Size = New System.Drawing.Size(195, 24)
        Me.detailsBorder1.TabIndex = 16
        '
        'detailsBox1
        '
        Me.detailsBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.detailsBox1.Controls.Add(Me.Label7)
        Me.detailsBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailsBox1.Location = New System.Drawing.Point(1, 1)
        Me.detailsBox1.Name = "detailsBox1"
        Me.detailsBox1.Size = New System.Drawing.Size(193, 22)
        Me.detailsBox1.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Report details..."
        '
        'footerborder2
        '
        Me.footerborder2.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.footerborder2.Controls.Add(Me.footer2)
        Me.footerborder2.Location = New System.Drawing.Point(3, 219)
        Me.footerborder2.Name = "footerborder2"
        Me.footerborder2.Padding = New System.Windows.Forms.Padding(1)
        Me.footerborder2.Size = New System.Drawing.Size(195, 18)
        Me.footerborder2.TabIndex = 15
        '
        'footer2
        '
        Me.footer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.footer2.Controls.Add(Me.LblPageNum2)
        Me.footer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.footer2.Location = New System.Drawing.Point(1, 1)
        Me.footer2.Name = "footer2"
        Me.footer2.Size = New System.Drawing.Size(193, 16)
        Me.footer2.TabIndex = 14
        '
        'LblPageNum2
        '
        Me.LblPageNum2.AutoSize = True
        Me.LblPageNum2.ForeColor = System.Drawing.Color.Black
        Me.LblPageNum2.Location = New System.Drawing.Point(128, 1)
        Me.LblPageNum2.Name = "LblPageNum2"
        Me.LblPageNum2.Size = New System.Drawing.Size(65, 13)
        Me.LblPageNum2.TabIndex = 15
        Me.LblPageNum2.Text = "Page N of M"
        '
        'line9
        '
        Me.line9.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line9.Location = New System.Drawing.Point(3, 186)
        Me.line9.Name = "line9"
        Me.line9.Size = New System.Drawing.Size(195, 2)
        Me.line9.TabIndex = 8
        '
        'coloredField6
        '
        Me.coloredField6.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField6.Location = New System.Drawing.Point(160, 86)
        Me.coloredField6.Name = "coloredField6"
        Me.coloredField6.Size = New System.Drawing.Size(38, 100)
        Me.coloredField6.TabIndex = 7
        '
        'coloredField5
        '
        Me.coloredField5.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField5.Location = New System.Drawing.Point(93, 86)
        Me.coloredField5.Name = "coloredField5"
        Me.coloredField5.Size = New System.Drawing.Size(38, 100)
        Me.coloredField5.TabIndex = 6
        '
        'coloredField4
        '
        Me.coloredField4.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField4.Location = New System.Drawing.Point(24, 86)
        Me.coloredField4.Name = "coloredField4"
        Me.coloredField4.Size = New System.Drawing.Size(38, 100)
        Me.coloredField4.TabIndex = 5
        '
        'line8
        '
        Me.line8.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line8.Location = New System.Drawing.Point(3, 84)
        Me.line8.Name = "line8"
        Me.line8.Size = New System.Drawing.Size(195, 2)
        Me.line8.TabIndex = 4
        '
        'headerBox2
        '
        Me.headerBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.headerBox2.Controls.Add(Me.LblPrintDate2)
        Me.headerBox2.Controls.Add(Me.LblTitle2)
        Me.headerBox2.Location = New System.Drawing.Point(3, 3)
        Me.headerBox2.Name = "headerBox2"
        Me.headerBox2.Size = New System.Drawing.Size(196, 42)
        Me.headerBox2.TabIndex = 3
        '
        'LblPrintDate2
        '
        Me.LblPrintDate2.AutoSize = True
        Me.LblPrintDate2.ForeColor = System.Drawing.Color.White
        Me.LblPrintDate2.Location = New System.Drawing.Point(4, 5)
        Me.LblPrintDate2.Name = "LblPrintDate2"
        Me.LblPrintDate2.Size = New System.Drawing.Size(55, 13)
        Me.LblPrintDate2.TabIndex = 2
        Me.LblPrintDate2.Text = "Print Date"
        '
        'LblTitle2
        '
        Me.LblTitle2.AutoSize = True
        Me.LblTitle2.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle2.ForeColor = System.Drawing.Color.White
        Me.LblTitle2.Location = New System.Drawing.Point(74, 14)
        Me.LblTitle2.Name = "LblTitle2"
        Me.LblTitle2.Size = New System.Drawing.Size(124, 23)
        Me.LblTitle2.TabIndex = 1
        Me.LblTitle2.Text = "Report Title"
        '
        'TemplateD
        '
        Me.TemplateD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TemplateD.Controls.Add(Me.summaryBoxBorder)
        Me.TemplateD.Controls.Add(Me.detailsBorder2)
        Me.TemplateD.Controls.Add(Me.footerborder4)
        Me.TemplateD.Controls.Add(Me.line12)
        Me.TemplateD.Controls.Add(Me.coloredField12)
        Me.TemplateD.Controls.Add(Me.coloredField11)
        Me.TemplateD.Controls.Add(Me.coloredField10)
        Me.TemplateD.Controls.Add(Me.line11)
        Me.TemplateD.Controls.Add(Me.headerBox4)
        Me.TemplateD.Location = New System.Drawing.Point(0, 252)
        Me.TemplateD.Name = "TemplateD"
        Me.TemplateD.Size = New System.Drawing.Size(204, 246)
        Me.TemplateD.TabIndex = 2
        '
        'summaryBoxBorder
        '
        Me.summaryBoxBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.summaryBoxBorder.Controls.Add(Me.summaryBox)
        Me.summaryBoxBorder.Location = New System.Drawing.Point(3, 189)
        Me.summaryBoxBorder.Name = "summaryBoxBorder"
        Me.summaryBoxBorder.Padding = New System.Windows.Forms.Padding(1)
        Me.summaryBoxBorder.Size = New System.Drawing.Size(195, 24)
        Me.summaryBoxBorder.TabIndex = 17
        '
        'summaryBox
        '
        Me.summaryBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.summaryBox.Controls.Add(Me.Label9)
        Me.summaryBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.summaryBox.Location = New System.Drawing.Point(1, 1)
        Me.summaryBox.Name = "summaryBox"
        Me.summaryBox.Size = New System.Drawing.Size(193, 22)
        Me.summaryBox.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Summary..."
        '
        'detailsBorder2
        '
        Me.detailsBorder2.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.detailsBorder2.Controls.Add(Me.detailsBox2)
        Me.detailsBorder2.Location = New System.Drawing.Point(4, 52)
        Me.detailsBorder2.Name = "detailsBorder2"
        Me.detailsBorder2.Padding = New System.Windows.Forms.Padding(1)
        Me.detailsBorder2.Size = New System.Drawing.Size(195, 24)
        Me.detailsBorder2.TabIndex = 16
        '
        'detailsBox2
        '
        Me.detailsBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.detailsBox2.Controls.Add(Me.Label8)
        Me.detailsBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailsBox2.Location = New System.Drawing.Point(1, 1)
        Me.detailsBox2.Name = "detailsBox2"
        Me.detailsBox2.Size = New System.Drawing.Size(193, 22)
        Me.detailsBox2.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Report details..."
        '
        'footerborder4
        '
        Me.footerborder4.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.footerborder4.Controls.Add(Me.footer4)
        Me.footerborder4.Location = New System.Drawing.Point(3, 219)
        Me.footerborder4.Name = "footerborder4"
        Me.footerborder4.Padding = New System.Windows.Forms.Padding(1)
        Me.footerborder4.Size = New System.Drawing.Size(195, 18)
        Me.footerborder4.TabIndex = 15
        '
        'footer4
        '
        Me.footer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.footer4.Controls.Add(Me.LblPageNum4)
        Me.footer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.footer4.Location = New System.Drawing.Point(1, 1)
        Me.footer4.Name = "footer4"
        Me.footer4.Size = New System.Drawing.Size(193, 16)
        Me.footer4.TabIndex = 14
        '
        'LblPageNum4
        '
        Me.LblPageNum4.AutoSize = True
        Me.LblPageNum4.ForeColor = System.Drawing.Color.Black
        Me.LblPageNum4.Location = New System.Drawing.Point(128, 1)
        Me.LblPageNum4.Name = "LblPageNum4"
        Me.LblPageNum4.Size = New System.Drawing.Size(65, 13)
        Me.LblPageNum4.TabIndex = 15
        Me.LblPageNum4.Text = "Page N of M"
        '
        'line12
        '
        Me.line12.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line12.Location = New System.Drawing.Point(3, 170)
        Me.line12.Name = "line12"
        Me.line12.Size = New System.Drawing.Size(195, 2)
        Me.line12.TabIndex = 8
        '
        'coloredField12
        '
        Me.coloredField12.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField12.Location = New System.Drawing.Point(160, 86)
        Me.coloredField12.Name = "coloredField12"
        Me.coloredField12.Size = New System.Drawing.Size(38, 84)
        Me.coloredField12.TabIndex = 7
        '
        'coloredField11
        '
        Me.coloredField11.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField11.Location = New System.Drawing.Point(93, 86)
        Me.coloredField11.Name = "coloredField11"
        Me.coloredField11.Size = New System.Drawing.Size(38, 84)
        Me.coloredField11.TabIndex = 6
        '
        'coloredField10
        '
        Me.coloredField10.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField10.Location = New System.Drawing.Point(24, 86)
        Me.coloredField10.Name = "coloredField10"
        Me.coloredField10.Size = New System.Drawing.Size(38, 84)
        Me.coloredField10.TabIndex = 5
        '
        'line11
        '
        Me.line11.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line11.Location = New System.Drawing.Point(3, 84)
        Me.line11.Name = "line11"
        Me.line11.Size = New System.Drawing.Size(195, 2)
        Me.line11.TabIndex = 4
        '
        'headerBox4
        '
        Me.headerBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.headerBox4.Controls.Add(Me.LblPrintDate4)
        Me.headerBox4.Controls.Add(Me.LblTitle4)
        Me.headerBox4.Location = New System.Drawing.Point(3, 3)
        Me.headerBox4.Name = "headerBox4"
        Me.headerBox4.Size = New System.Drawing.Size(196, 42)
        Me.headerBox4.TabIndex = 3
        '
        'LblPrintDate4
        '
        Me.LblPrintDate4.AutoSize = True
        Me.LblPrintDate4.ForeColor = System.Drawing.Color.White
        Me.LblPrintDate4.Location = New System.Drawing.Point(4, 5)
        Me.LblPrintDate4.Name = "LblPrintDate4"
        Me.LblPrintDate4.Size = New System.Drawing.Size(55, 13)
        Me.LblPrintDate4.TabIndex = 2
        Me.LblPrintDate4.Text = "Print Date"
        '
        'LblTitle4
        '
        Me.LblTitle4.AutoSize = True
        Me.LblTitle4.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle4.ForeColor = System.Drawing.Color.White
        Me.LblTitle4.Location = New System.Drawing.Point(74, 14)
        Me.LblTitle4.Name = "LblTitle4"
        Me.LblTitle4.Size = New System.Drawing.Size(124, 23)
        Me.LblTitle4.TabIndex = 1
        Me.LblTitle4.Text = "Report Title"
        '
        'TemplateInv
        '
        Me.TemplateInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TemplateInv.Controls.Add(Me.LblPaymentMethod)
        Me.TemplateInv.Controls.Add(Me.LblNotes)
        Me.TemplateInv.Controls.Add(Me.picLogo)
        Me.TemplateInv.Controls.Add(Me.txtInvPaymentMethod)
        Me.TemplateInv.Controls.Add(Me.txtInvNotes)
        Me.TemplateInv.Controls.Add(Me.line18)
        Me.TemplateInv.Controls.Add(Me.line17)
        Me.TemplateInv.Controls.Add(Me.line16)
        Me.TemplateInv.Controls.Add(Me.line15)
        Me.TemplateInv.Controls.Add(Me.line19)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo6)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo5)
        Me.TemplateInv.Controls.Add(Me.LblInvText)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo4)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo3)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo2)
        Me.TemplateInv.Controls.Add(Me.LblInvFooterText)
        Me.TemplateInv.Controls.Add(Me.LblInvInfo1)
        Me.TemplateInv.Controls.Add(Me.LblInvCompanyName)
        Me.TemplateInv.Controls.Add(Me.detailsBorder3)
        Me.TemplateInv.Controls.Add(Me.line14)
        Me.TemplateInv.Controls.Add(Me.coloredField15)
        Me.TemplateInv.Controls.Add(Me.coloredField14)
        Me.TemplateInv.Controls.Add(Me.coloredField13)
        Me.TemplateInv.Controls.Add(Me.line13)
        Me.TemplateInv.Location = New System.Drawing.Point(210, 252)
        Me.TemplateInv.Name = "TemplateInv"
        Me.TemplateInv.Size = New System.Drawing.Size(204, 246)
        Me.TemplateInv.TabIndex = 3
        '
        'LblPaymentMethod
        '
        Me.LblPaymentMethod.AutoSize = True
        Me.LblPaymentMethod.Location = New System.Drawing.Point(91, 203)
        Me.LblPaymentMethod.Name = "LblPaymentMethod"
        Me.LblPaymentMethod.Size = New System.Drawing.Size(37, 13)
        Me.LblPaymentMethod.TabIndex = 35
        Me.LblPaymentMethod.Text = "_____"
        '
        'LblNotes
        '
        Me.LblNotes.AutoSize = True
        Me.LblNotes.Location = New System.Drawing.Point(39, 184)
        Me.LblNotes.Name = "LblNotes"
        Me.LblNotes.Size = New System.Drawing.Size(79, 13)
        Me.LblNotes.TabIndex = 34
        Me.LblNotes.Text = "____________"
        '
        'picLogo
        '
        Me.picLogo.BackgroundImage = CType(resources.GetObject("picLogo.BackgroundImage"), System.Drawing.Image)
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLogo.Location = New System.Drawing.Point(3, 8)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(39, 37)
        Me.picLogo.TabIndex = 33
        Me.picLogo.TabStop = False
        '
        'txtInvPaymentMethod
        '
        Me.txtInvPaymentMethod.AutoSize = True
        Me.txtInvPaymentMethod.Location = New System.Drawing.Point(0, 205)
        Me.txtInvPaymentMethod.Name = "txtInvPaymentMethod"
        Me.txtInvPaymentMethod.Size = New System.Drawing.Size(95, 13)
        Me.txtInvPaymentMethod.TabIndex = 32
        Me.txtInvPaymentMethod.Text = "Payment Method :"
        '
        'txtInvNotes
        '
        Me.txtInvNotes.AutoSize = True
        Me.txtInvNotes.Location = New System.Drawing.Point(0, 186)
        Me.txtInvNotes.Name = "txtInvNotes"
        Me.txtInvNotes.Size = New System.Drawing.Size(42, 13)
        Me.txtInvNotes.TabIndex = 31
        Me.txtInvNotes.Text = "Notes :"
        '
        'line18
        '
        Me.line18.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line18.Location = New System.Drawing.Point(138, 204)
        Me.line18.Name = "line18"
        Me.line18.Size = New System.Drawing.Size(60, 1)
        Me.line18.TabIndex = 30
        '
        'line17
        '
        Me.line17.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line17.Location = New System.Drawing.Point(138, 192)
        Me.line17.Name = "line17"
        Me.line17.Size = New System.Drawing.Size(60, 1)
        Me.line17.TabIndex = 29
        '
        'line16
        '
        Me.line16.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line16.Location = New System.Drawing.Point(196, 181)
        Me.line16.Name = "line16"
        Me.line16.Size = New System.Drawing.Size(2, 35)
        Me.line16.TabIndex = 28
        '
        'line15
        '
        Me.line15.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line15.Location = New System.Drawing.Point(138, 181)
        Me.line15.Name = "line15"
        Me.line15.Size = New System.Drawing.Size(2, 35)
        Me.line15.TabIndex = 27
        '
        'line19
        '
        Me.line19.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line19.Location = New System.Drawing.Point(138, 215)
        Me.line19.Name = "line19"
        Me.line19.Size = New System.Drawing.Size(60, 2)
        Me.line19.TabIndex = 26
        '
        'LblInvInfo6
        '
        Me.LblInvInfo6.AutoSize = True
        Me.LblInvInfo6.Location = New System.Drawing.Point(142, 42)
        Me.LblInvInfo6.Name = "LblInvInfo6"
        Me.LblInvInfo6.Size = New System.Drawing.Size(53, 13)
        Me.LblInvInfo6.TabIndex = 25
        Me.LblInvInfo6.Text = "Invoice #"
        '
        'LblInvInfo5
        '
        Me.LblInvInfo5.AutoSize = True
        Me.LblInvInfo5.Location = New System.Drawing.Point(142, 27)
        Me.LblInvInfo5.Name = "LblInvInfo5"
        Me.LblInvInfo5.Size = New System.Drawing.Size(30, 13)
        Me.LblInvInfo5.TabIndex = 24
        Me.LblInvInfo5.Text = "Date"
        '
        'LblInvText
        '
        Me.LblInvText.AutoSize = True
        Me.LblInvText.BackColor = System.Drawing.Color.Transparent
        Me.LblInvText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvText.ForeColor = System.Drawing.Color.Black
        Me.LblInvText.Location = New System.Drawing.Point(142, 8)
        Me.LblInvText.Name = "LblInvText"
        Me.LblInvText.Size = New System.Drawing.Size(52, 13)
        Me.LblInvText.TabIndex = 23
        Me.LblInvText.Text = "INVOICE"
        '
        'LblInvInfo4
        '
        Me.LblInvInfo4.AutoSize = True
        Me.LblInvInfo4.Location = New System.Drawing.Point(44, 73)
        Me.LblInvInfo4.Name = "LblInvInfo4"
        Me.LblInvInfo4.Size = New System.Drawing.Size(37, 13)
        Me.LblInvInfo4.TabIndex = 22
        Me.LblInvInfo4.Text = "Phone"
        '
        'LblInvInfo3
        '
        Me.LblInvInfo3.AutoSize = True
        Me.LblInvInfo3.Location = New System.Drawing.Point(44, 58)
        Me.LblInvInfo3.Name = "LblInvInfo3"
        Me.LblInvInfo3.Size = New System.Drawing.Size(49, 13)
        Me.LblInvInfo3.TabIndex = 21
        Me.LblInvInfo3.Text = "City, ZIP"
        '
        'LblInvInfo2
        '
        Me.LblInvInfo2.AutoSize = True
        Me.LblInvInfo2.Location = New System.Drawing.Point(44, 43)
        Me.LblInvInfo2.Name = "LblInvInfo2"
        Me.LblInvInfo2.Size = New System.Drawing.Size(55, 13)
        Me.LblInvInfo2.TabIndex = 20
        Me.LblInvInfo2.Text = "Address 2"
        '
        'LblInvFooterText
        '
        Me.LblInvFooterText.ForeColor = System.Drawing.Color.Black
        Me.LblInvFooterText.Location = New System.Drawing.Point(1, 227)
        Me.LblInvFooterText.Name = "LblInvFooterText"
        Me.LblInvFooterText.Size = New System.Drawing.Size(201, 13)
        Me.LblInvFooterText.TabIndex = 15
        Me.LblInvFooterText.Text = "THANK YOU FOR YOUR BUSINESS"
        Me.LblInvFooterText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInvInfo1
        '
        Me.LblInvInfo1.AutoSize = True
        Me.LblInvInfo1.Location = New System.Drawing.Point(44, 27)
        Me.LblInvInfo1.Name = "LblInvInfo1"
        Me.LblInvInfo1.Size = New System.Drawing.Size(55, 13)
        Me.LblInvInfo1.TabIndex = 19
        Me.LblInvInfo1.Text = "Address 1"
        '
        'LblInvCompanyName
        '
        Me.LblInvCompanyName.AutoSize = True
        Me.LblInvCompanyName.BackColor = System.Drawing.Color.Transparent
        Me.LblInvCompanyName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvCompanyName.ForeColor = System.Drawing.Color.Black
        Me.LblInvCompanyName.Location = New System.Drawing.Point(44, 8)
        Me.LblInvCompanyName.Name = "LblInvCompanyName"
        Me.LblInvCompanyName.Size = New System.Drawing.Size(95, 13)
        Me.LblInvCompanyName.TabIndex = 1
        Me.LblInvCompanyName.Text = "COMPANY NAME"
        '
        'detailsBorder3
        '
        Me.detailsBorder3.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.detailsBorder3.Controls.Add(Me.detailsBox3)
        Me.detailsBorder3.Location = New System.Drawing.Point(4, 95)
        Me.detailsBorder3.Name = "detailsBorder3"
        Me.detailsBorder3.Padding = New System.Windows.Forms.Padding(1)
        Me.detailsBorder3.Size = New System.Drawing.Size(195, 24)
        Me.detailsBorder3.TabIndex = 16
        '
        'detailsBox3
        '
        Me.detailsBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.detailsBox3.Controls.Add(Me.Label11)
        Me.detailsBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailsBox3.Location = New System.Drawing.Point(1, 1)
        Me.detailsBox3.Name = "detailsBox3"
        Me.detailsBox3.Size = New System.Drawing.Size(193, 22)
        Me.detailsBox3.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Billing && Shipping details..."
        '
        'line14
        '
        Me.line14.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line14.Location = New System.Drawing.Point(3, 179)
        Me.line14.Name = "line14"
        Me.line14.Size = New System.Drawing.Size(195, 2)
        Me.line14.TabIndex = 8
        '
        'coloredField15
        '
        Me.coloredField15.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField15.Location = New System.Drawing.Point(160, 127)
        Me.coloredField15.Name = "coloredField15"
        Me.coloredField15.Size = New System.Drawing.Size(38, 52)
        Me.coloredField15.TabIndex = 7
        '
        'coloredField14
        '
        Me.coloredField14.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField14.Location = New System.Drawing.Point(93, 127)
        Me.coloredField14.Name = "coloredField14"
        Me.coloredField14.Size = New System.Drawing.Size(38, 52)
        Me.coloredField14.TabIndex = 6
        '
        'coloredField13
        '
        Me.coloredField13.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField13.Location = New System.Drawing.Point(24, 127)
        Me.coloredField13.Name = "coloredField13"
        Me.coloredField13.Size = New System.Drawing.Size(38, 52)
        Me.coloredField13.TabIndex = 5
        '
        'line13
        '
        Me.line13.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line13.Location = New System.Drawing.Point(3, 125)
        Me.line13.Name = "line13"
        Me.line13.Size = New System.Drawing.Size(195, 2)
        Me.line13.TabIndex = 4
        '
        'TemplateC
        '
        Me.TemplateC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TemplateC.Controls.Add(Me.footerborder3)
        Me.TemplateC.Controls.Add(Me.coloredField9)
        Me.TemplateC.Controls.Add(Me.coloredField8)
        Me.TemplateC.Controls.Add(Me.coloredField7)
        Me.TemplateC.Controls.Add(Me.line10)
        Me.TemplateC.Controls.Add(Me.headerBox3)
        Me.TemplateC.Location = New System.Drawing.Point(420, 0)
        Me.TemplateC.Name = "TemplateC"
        Me.TemplateC.Size = New System.Drawing.Size(204, 246)
        Me.TemplateC.TabIndex = 4
        '
        'footerborder3
        '
        Me.footerborder3.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.footerborder3.Controls.Add(Me.footer3)
        Me.footerborder3.Location = New System.Drawing.Point(3, 219)
        Me.footerborder3.Name = "footerborder3"
        Me.footerborder3.Padding = New System.Windows.Forms.Padding(1)
        Me.footerborder3.Size = New System.Drawing.Size(195, 18)
        Me.footerborder3.TabIndex = 15
        '
        'footer3
        '
        Me.footer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.footer3.Controls.Add(Me.LblPageNum3)
        Me.footer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.footer3.Location = New System.Drawing.Point(1, 1)
        Me.footer3.Name = "footer3"
        Me.footer3.Size = New System.Drawing.Size(193, 16)
        Me.footer3.TabIndex = 14
        '
        'LblPageNum3
        '
        Me.LblPageNum3.AutoSize = True
        Me.LblPageNum3.ForeColor = System.Drawing.Color.Black
        Me.LblPageNum3.Location = New System.Drawing.Point(128, 1)
        Me.LblPageNum3.Name = "LblPageNum3"
        Me.LblPageNum3.Size = New System.Drawing.Size(65, 13)
        Me.LblPageNum3.TabIndex = 15
        Me.LblPageNum3.Text = "Page N of M"
        '
        'coloredField9
        '
        Me.coloredField9.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField9.Location = New System.Drawing.Point(160, 61)
        Me.coloredField9.Name = "coloredField9"
        Me.coloredField9.Size = New System.Drawing.Size(38, 139)
        Me.coloredField9.TabIndex = 7
        '
        'coloredField8
        '
        Me.coloredField8.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField8.Location = New System.Drawing.Point(93, 61)
        Me.coloredField8.Name = "coloredField8"
        Me.coloredField8.Size = New System.Drawing.Size(38, 139)
        Me.coloredField8.TabIndex = 6
        '
        'coloredField7
        '
        Me.coloredField7.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.coloredField7.Location = New System.Drawing.Point(24, 61)
        Me.coloredField7.Name = "coloredField7"
        Me.coloredField7.Size = New System.Drawing.Size(38, 139)
        Me.coloredField7.TabIndex = 5
        '
        'line10
        '
        Me.line10.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.line10.Location = New System.Drawing.Point(3, 59)
        Me.line10.Name = "line10"
        Me.line10.Size = New System.Drawing.Size(195, 2)
        Me.line10.TabIndex = 4
        '
        'headerBox3
        '
        Me.headerBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.headerBox3.Controls.Add(Me.LblPrintDate3)
        Me.headerBox3.Controls.Add(Me.LblTitle3)
        Me.headerBox3.Location = New System.Drawing.Point(3, 3)
        Me.headerBox3.Name = "headerBox3"
        Me.headerBox3.Size = New System.Drawing.Size(196, 42)
        Me.headerBox3.TabIndex = 3
        '
        'LblPrintDate3
        '
        Me.LblPrintDate3.AutoSize = True
        Me.LblPrintDate3.ForeColor = System.Drawing.Color.White
        Me.LblPrintDate3.Location = New System.Drawing.Point(4, 5)
        Me.LblPrintDate3.Name = "LblPrintDate3"
        Me.LblPrintDate3.Size = New System.Drawing.Size(55, 13)
        Me.LblPrintDate3.TabIndex = 2
        Me.LblPrintDate3.Text = "Print Date"
        '
        'LblTitle3
        '
        Me.LblTitle3.AutoSize = True
        Me.LblTitle3.BackColor = System.Drawing.Color.Transparent
        Me.LblTitle3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle3.ForeColor = System.Drawing.Color.White
        Me.LblTitle3.Location = New System.Drawing.Point(74, 14)
        Me.LblTitle3.Name = "LblTitle3"
        Me.LblTitle3.Size = New System.Drawing.Size(124, 23)
        Me.LblTitle3.TabIndex = 1
        Me.LblTitle3.Text = "Report Title"
        '
        'ReportStyleEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TemplateC)
        Me.Controls.Add(Me.TemplateInv)
        Me.Controls.Add(Me.TemplateD)
        Me.Controls.Add(Me.TemplateB)
        Me.Controls.Add(Me.TemplateA)
        Me.Name = "ReportStyleEditor"
        Me.Size = New System.Drawing.Size(720, 531)
        Me.TemplateA.ResumeLayout(False)
        Me.footerborder1.ResumeLayout(False)
        Me.footer1.ResumeLayout(False)
        Me.footer1.PerformLayout()
        Me.headerBox1.ResumeLayout(False)
        Me.headerBox1.PerformLayout()
        Me.TemplateB.ResumeLayout(False)
        Me.detailsBorder1.ResumeLayout(False)
        Me.detailsBox1.ResumeLayout(False)
        Me.detailsBox1.PerformLayout()
        Me.footerborder2.ResumeLayout(False)
        Me.footer2.ResumeLayout(False)
        Me.footer2.PerformLayout()
        Me.headerBox2.ResumeLayout(False)
        Me.headerBox2.PerformLayout()
        Me.TemplateD.ResumeLayout(False)
        Me.summaryBoxBorder.ResumeLayout(False)
        Me.summaryBox.ResumeLayout(False)
        Me.summaryBox.PerformLayout()
        Me.detailsBorder2.ResumeLayout(False)
        Me.detailsBox2.ResumeLayout(False)
        Me.detailsBox2.PerformLayout()
        Me.footerborder4.ResumeLayout(False)
        Me.footer4.ResumeLayout(False)
        Me.footer4.PerformLayout()
        Me.headerBox4.ResumeLayout(False)
        Me.headerBox4.PerformLayout()
        Me.TemplateInv.ResumeLayout(False)
        Me.TemplateInv.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.detailsBorder3.ResumeLayout(False)
        Me.detailsBox3.ResumeLayout(False)
        Me.detailsBox3.PerformLayout()
        Me.TemplateC.ResumeLayout(False)
        Me.footerborder3.ResumeLayout(False)
        Me.footer3.ResumeLayout(False)
        Me.footer3.PerformLayout()
        Me.headerBox3.ResumeLayout(False)
        Me.headerBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents TemplateA As System.Windows.Forms.Panel
    Private WithEvents headerBox1 As System.Windows.Forms.Panel
    Private WithEvents LblPrintDate1 As System.Windows.Forms.Label
    Private WithEvents LblTitle1 As System.Windows.Forms.Label
    Private WithEvents line1 As System.Windows.Forms.Panel
    Private WithEvents coloredField3 As System.Windows.Forms.Panel
    Private WithEvents coloredField2 As System.Windows.Forms.Panel
    Private WithEvents coloredField1 As System.Windows.Forms.Panel
    Private WithEvents line2 As System.Windows.Forms.Panel
    Private WithEvents line7 As System.Windows.Forms.Panel
    Private WithEvents line3 As System.Windows.Forms.Panel
    Private WithEvents line4 As System.Windows.Forms.Panel
    Private WithEvents footer1 As System.Windows.Forms.Panel
    Private WithEvents LblPageNum1 As System.Windows.Forms.Label
    Private WithEvents line6 As System.Windows.Forms.Panel
    Private WithEvents line5 As System.Windows.Forms.Panel
    Private WithEvents footerborder1 As System.Windows.Forms.Panel
    Private WithEvents TemplateB As System.Windows.Forms.Panel
    Private WithEvents detailsBorder1 As System.Windows.Forms.Panel
    Private WithEvents detailsBox1 As System.Windows.Forms.Panel
    Private WithEvents footerborder2 As System.Windows.Forms.Panel
    Private WithEvents footer2 As System.Windows.Forms.Panel
    Private WithEvents LblPageNum2 As System.Windows.Forms.Label
    Private WithEvents line9 As System.Windows.Forms.Panel
    Private WithEvents coloredField6 As System.Windows.Forms.Panel
    Private WithEvents coloredField5 As System.Windows.Forms.Panel
    Private WithEvents coloredField4 As System.Windows.Forms.Panel
    Private WithEvents line8 As System.Windows.Forms.Panel
    Private WithEvents headerBox2 As System.Windows.Forms.Panel
    Private WithEvents LblPrintDate2 As System.Windows.Forms.Label
    Private WithEvents LblTitle2 As System.Windows.Forms.Label
    Private WithEvents TemplateD As System.Windows.Forms.Panel
    Private WithEvents detailsBorder2 As System.Windows.Forms.Panel
    Private WithEvents detailsBox2 As System.Windows.Forms.Panel
    Private WithEvents footerborder4 As System.Windows.Forms.Panel
    Private WithEvents footer4 As System.Windows.Forms.Panel
    Private WithEvents LblPageNum4 As System.Windows.Forms.Label
    Private WithEvents line12 As System.Windows.Forms.Panel
    Private WithEvents coloredField12 As System.Windows.Forms.Panel
    Private WithEvents coloredField11 As System.Windows.Forms.Panel
    Private WithEvents coloredField10 As System.Windows.Forms.Panel
    Private WithEvents line11 As System.Windows.Forms.Panel
    Private WithEvents headerBox4 As System.Windows.Forms.Panel
    Private WithEvents LblPrintDate4 As System.Windows.Forms.Label
    Private WithEvents LblTitle4 As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents summaryBoxBorder As System.Windows.Forms.Panel
    Private WithEvents summaryBox As System.Windows.Forms.Panel
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents TemplateInv As System.Windows.Forms.Panel
    Private WithEvents detailsBorder3 As System.Windows.Forms.Panel
    Private WithEvents detailsBox3 As System.Windows.Forms.Panel
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents LblInvFooterText As System.Windows.Forms.Label
    Private WithEvents line14 As System.Windows.Forms.Panel
    Private WithEvents coloredField15 As System.Windows.Forms.Panel
    Private WithEvents coloredField14 As System.Windows.Forms.Panel
    Private WithEvents coloredField13 As System.Windows.Forms.Panel
    Private WithEvents line13 As System.Windows.Forms.Panel
    Private WithEvents LblInvCompanyName As System.Windows.Forms.Label
    Private WithEvents LblInvInfo1 As System.Windows.Forms.Label
    Private WithEvents LblInvInfo3 As System.Windows.Forms.Label
    Private WithEvents LblInvInfo2 As System.Windows.Forms.Label
    Private WithEvents LblInvInfo4 As System.Windows.Forms.Label
    Private WithEvents LblInvText As System.Windows.Forms.Label
    Private WithEvents LblInvInfo5 As System.Windows.Forms.Label
    Private WithEvents LblInvInfo6 As System.Windows.Forms.Label
    Private WithEvents line18 As System.Windows.Forms.Panel
    Private WithEvents line17 As System.Windows.Forms.Panel
    Private WithEvents line16 As System.Windows.Forms.Panel
    Private WithEvents line15 As System.Windows.Forms.Panel
    Private WithEvents line19 As System.Windows.Forms.Panel
    Private WithEvents txtInvPaymentMethod As System.Windows.Forms.Label
    Private WithEvents txtInvNotes As System.Windows.Forms.Label
    Private WithEvents picLogo As System.Windows.Forms.PictureBox
    Private WithEvents TemplateC As System.Windows.Forms.Panel
    Private WithEvents footerborder3 As System.Windows.Forms.Panel
    Private WithEvents footer3 As System.Windows.Forms.Panel
    Private WithEvents LblPageNum3 As System.Windows.Forms.Label
    Private WithEvents coloredField9 As System.Windows.Forms.Panel
    Private WithEvents coloredField8 As System.Windows.Forms.Panel
    Private WithEvents coloredField7 As System.Windows.Forms.Panel
    Private WithEvents line10 As System.Windows.Forms.Panel
    Private WithEvents headerBox3 As System.Windows.Forms.Panel
    Private WithEvents LblPrintDate3 As System.Windows.Forms.Label
    Private WithEvents LblTitle3 As System.Windows.Forms.Label
    Private WithEvents LblPaymentMethod As System.Windows.Forms.Label
    Private WithEvents LblNotes As System.Windows.Forms.Label

End Class
