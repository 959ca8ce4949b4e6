<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActivate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmActivate))
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelWelcome = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.tprog = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.LblUpgradeDesc = New System.Windows.Forms.Label
        Me.LblEvaluate = New System.Windows.Forms.Label
        Me.optActivate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optEvaluate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.LblDesc = New System.Windows.Forms.Label
        Me.btnBuyNow_1 = New System.Windows.Forms.Button
        Me.PanelActivation = New System.Windows.Forms.Panel
        Me.LblValidating = New System.Windows.Forms.Label
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LinkTechnicalSupport_4 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCode5 = New System.Windows.Forms.TextBox
        Me.btnBuyNow_2 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCode1 = New System.Windows.Forms.TextBox
        Me.txtCode4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCode2 = New System.Windows.Forms.TextBox
        Me.txtCode3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelSuccess = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.Label14 = New System.Windows.Forms.Label
        Me.PanelLogin = New System.Windows.Forms.Panel
        Me.MissingLoginPassword = New QualeTix.MissingField
        Me.MissingLoginUsername = New QualeTix.MissingField
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.txtLoginPassword = New System.Windows.Forms.TextBox
        Me.LblValidatingAccount = New System.Windows.Forms.Label
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.LinkTechnicalSupport_2 = New System.Windows.Forms.LinkLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLoginUsername = New System.Windows.Forms.TextBox
        Me.PanelCreateAccount = New System.Windows.Forms.Panel
        Me.MissingConfirmPassword = New QualeTix.MissingField
        Me.MissingPassword = New QualeTix.MissingField
        Me.MissingUsername = New QualeTix.MissingField
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.LblCreatingAccount = New System.Windows.Forms.Label
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LinkTechnicalSupport_1 = New System.Windows.Forms.LinkLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.PanelFailed = New System.Windows.Forms.Panel
        Me.LinkTechnicalSupport_3 = New System.Windows.Forms.LinkLabel
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblReauthorizing = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LblErrTitle = New DevComponents.DotNetBar.LabelX
        Me.LblErrMsg = New System.Windows.Forms.Label
        Me.LblEnterActCode = New System.Windows.Forms.LinkLabel
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.PanelMain.SuspendLayout()
        Me.PanelWelcome.SuspendLayout()
        Me.PanelActivation.SuspendLayout()
        Me.PanelSuccess.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLogin.SuspendLayout()
        Me.PanelCreateAccount.SuspendLayout()
        Me.PanelFailed.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.White
        Me.PanelMain.BackgroundImage = CType(resources.GetObject("PanelMain.BackgroundImage"), System.Drawing.Image)
        Me.PanelMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelMain.Controls.Add(Me.PanelWelcome)
        Me.PanelMain.Controls.Add(Me.PanelActivation)
        Me.PanelMain.Controls.Add(Me.PanelSuccess)
        Me.PanelMain.Controls.Add(Me.PanelLogin)
        Me.PanelMain.Controls.Add(Me.PanelCreateAccount)
        Me.PanelMain.Controls.Add(Me.PanelFailed)
        Me.PanelMain.Controls.Add(Me.LblEnterActCode)
        Me.PanelMain.Controls.Add(Me.ReflectionImage1)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(532, 323)
        Me.PanelMain.TabIndex = 0
        '
        'PanelWelcome
        '
        Me.PanelWelcome.Controls.Add(Me.Label17)
        Me.PanelWelcome.Controls.Add(Me.Label13)
        Me.PanelWelcome.Controls.Add(Me.tprog)
        Me.PanelWelcome.Controls.Add(Me.LblUpgradeDesc)
        Me.PanelWelcome.Controls.Add(Me.LblEvaluate)
        Me.PanelWelcome.Controls.Add(Me.optActivate)
        Me.PanelWelcome.Controls.Add(Me.optEvaluate)
        Me.PanelWelcome.Controls.Add(Me.LabelX7)
        Me.PanelWelcome.Controls.Add(Me.LblDesc)
        Me.PanelWelcome.Controls.Add(Me.btnBuyNow_1)
        Me.PanelWelcome.Location = New System.Drawing.Point(208, 3)
        Me.PanelWelcome.Name = "PanelWelcome"
        Me.PanelWelcome.Size = New System.Drawing.Size(321, 317)
        Me.PanelWelcome.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(228, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 15)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "30"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(66, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 15)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "0"
        '
        'tprog
        '
        Me.tprog.Location = New System.Drawing.Point(68, 145)
        Me.tprog.Maximum = 30
        Me.tprog.Name = "tprog"
        Me.tprog.Size = New System.Drawing.Size(178, 23)
        Me.tprog.TabIndex = 17
        '
        'LblUpgradeDesc
        '
        Me.LblUpgradeDesc.BackColor = System.Drawing.Color.Transparent
        Me.LblUpgradeDesc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblUpgradeDesc.Location = New System.Drawing.Point(33, 213)
        Me.LblUpgradeDesc.Name = "LblUpgradeDesc"
        Me.LblUpgradeDesc.Size = New System.Drawing.Size(279, 32)
        Me.LblUpgradeDesc.TabIndex = 16
        Me.LblUpgradeDesc.Text = "If you have already got a license, select this option to enter your activation co" & _
            "de."
        '
        'LblEvaluate
        '
        Me.LblEvaluate.BackColor = System.Drawing.Color.Transparent
        Me.LblEvaluate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEvaluate.Location = New System.Drawing.Point(33, 122)
        Me.LblEvaluate.Name = "LblEvaluate"
        Me.LblEvaluate.Size = New System.Drawing.Size(283, 19)
        Me.LblEvaluate.TabIndex = 15
        Me.LblEvaluate.Text = "Get acquainted with trial version before buying a license."
        '
        'optActivate
        '
        Me.optActivate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optActivate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optActivate.Location = New System.Drawing.Point(14, 190)
        Me.optActivate.Name = "optActivate"
        Me.optActivate.Size = New System.Drawing.Size(74, 23)
        Me.optActivate.TabIndex = 2
        Me.optActivate.Text = "Upgrade"
        '
        'optEvaluate
        '
        Me.optEvaluate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optEvaluate.Checked = True
        Me.optEvaluate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optEvaluate.CheckValue = "Y"
        Me.optEvaluate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optEvaluate.Location = New System.Drawing.Point(14, 99)
        Me.optEvaluate.Name = "optEvaluate"
        Me.optEvaluate.Size = New System.Drawing.Size(74, 23)
        Me.optEvaluate.TabIndex = 1
        Me.optEvaluate.Text = "Free trial"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(11, 11)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(302, 23)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX7.TabIndex = 9
        Me.LabelX7.Text = "QualeTix Activation Wizard"
        '
        'LblDesc
        '
        Me.LblDesc.BackColor = System.Drawing.Color.Transparent
        Me.LblDesc.Location = New System.Drawing.Point(11, 35)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(302, 66)
        Me.LblDesc.TabIndex = 10
        Me.LblDesc.Text = "Thank you for using QualeTix." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You are u" & _
            "sing trial version of QualeTix."
        '
        'btnBuyNow_1
        '
        Me.btnBuyNow_1.Location = New System.Drawing.Point(35, 249)
        Me.btnBuyNow_1.Name = "btnBuyNow_1"
        Me.btnBuyNow_1.Size = New System.Drawing.Size(120, 30)
        Me.btnBuyNow_1.TabIndex = 3
        Me.btnBuyNow_1.Text = "Purchase a license"
        Me.btnBuyNow_1.UseVisualStyleBackColor = True
        '
        'PanelActivation
        '
        Me.PanelActivation.Controls.Add(Me.LblValidating)
        Me.PanelActivation.Controls.Add(Me.LabelX1)
        Me.PanelActivation.Controls.Add(Me.LabelX2)
        Me.PanelActivation.Controls.Add(Me.LinkTechnicalSupport_4)
        Me.PanelActivation.Controls.Add(Me.Label1)
        Me.PanelActivation.Controls.Add(Me.Label7)
        Me.PanelActivation.Controls.Add(Me.Label2)
        Me.PanelActivation.Controls.Add(Me.txtCode5)
        Me.PanelActivation.Controls.Add(Me.btnBuyNow_2)
        Me.PanelActivation.Controls.Add(Me.Label5)
        Me.PanelActivation.Controls.Add(Me.txtCode1)
        Me.PanelActivation.Controls.Add(Me.txtCode4)
        Me.PanelActivation.Controls.Add(Me.Label3)
        Me.PanelActivation.Controls.Add(Me.Label6)
        Me.PanelActivation.Controls.Add(Me.txtCode2)
        Me.PanelActivation.Controls.Add(Me.txtCode3)
        Me.PanelActivation.Controls.Add(Me.Label4)
        Me.PanelActivation.Location = New System.Drawing.Point(208, 3)
        Me.PanelActivation.Name = "PanelActivation"
        Me.PanelActivation.Size = New System.Drawing.Size(321, 317)
        Me.PanelActivation.TabIndex = 20
        Me.PanelActivation.Visible = False
        '
        'LblValidating
        '
        Me.LblValidating.BackColor = System.Drawing.Color.Transparent
        Me.LblValidating.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValidating.Location = New System.Drawing.Point(13, 243)
        Me.LblValidating.Name = "LblValidating"
        Me.LblValidating.Size = New System.Drawing.Size(299, 21)
        Me.LblValidating.TabIndex = 19
        Me.LblValidating.Text = "Validating..."
        Me.LblValidating.Visible = False
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(10, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(302, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Inventory Activation Wizard"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(13, 184)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(99, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Activation Code"
        '
        'LinkTechnicalSupport_4
        '
        Me.LinkTechnicalSupport_4.AutoSize = True
        Me.LinkTechnicalSupport_4.BackColor = System.Drawing.Color.Transparent
        Me.LinkTechnicalSupport_4.Location = New System.Drawing.Point(87, 274)
        Me.LinkTechnicalSupport_4.Name = "LinkTechnicalSupport_4"
        Me.LinkTechnicalSupport_4.Size = New System.Drawing.Size(92, 13)
        Me.LinkTechnicalSupport_4.TabIndex = 18
        Me.LinkTechnicalSupport_4.TabStop = True
        Me.LinkTechnicalSupport_4.Text = "Technical Support"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 42)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "If you have already got a license, enter your activation code below."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(13, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(303, 32)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Please contact                               if you experience any difficulties acti" & _
            "vating the software"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(10, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(302, 43)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "In order to activate the product, you will need to purchase activation code."
        '
        'txtCode5
        '
        Me.txtCode5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode5.Location = New System.Drawing.Point(261, 210)
        Me.txtCode5.MaxLength = 5
        Me.txtCode5.Name = "txtCode5"
        Me.txtCode5.Size = New System.Drawing.Size(46, 20)
        Me.txtCode5.TabIndex = 4
        Me.txtCode5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBuyNow_2
        '
        Me.btnBuyNow_2.Location = New System.Drawing.Point(13, 81)
        Me.btnBuyNow_2.Name = "btnBuyNow_2"
        Me.btnBuyNow_2.Size = New System.Drawing.Size(120, 30)
        Me.btnBuyNow_2.TabIndex = 8
        Me.btnBuyNow_2.Text = "Purchase a license"
        Me.btnBuyNow_2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(248, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "-"
        '
        'txtCode1
        '
        Me.txtCode1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode1.Location = New System.Drawing.Point(16, 210)
        Me.txtCode1.MaxLength = 5
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(46, 20)
        Me.txtCode1.TabIndex = 0
        Me.txtCode1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode4
        '
        Me.txtCode4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode4.Location = New System.Drawing.Point(200, 210)
        Me.txtCode4.MaxLength = 5
        Me.txtCode4.Name = "txtCode4"
        Me.txtCode4.Size = New System.Drawing.Size(46, 20)
        Me.txtCode4.TabIndex = 3
        Me.txtCode4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(65, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(187, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "-"
        '
        'txtCode2
        '
        Me.txtCode2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode2.Location = New System.Drawing.Point(78, 210)
        Me.txtCode2.MaxLength = 5
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(46, 20)
        Me.txtCode2.TabIndex = 1
        Me.txtCode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode3
        '
        Me.txtCode3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode3.Location = New System.Drawing.Point(139, 210)
        Me.txtCode3.MaxLength = 5
        Me.txtCode3.Name = "txtCode3"
        Me.txtCode3.Size = New System.Drawing.Size(46, 20)
        Me.txtCode3.TabIndex = 2
        Me.txtCode3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(126, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "-"
        '
        'PanelSuccess
        '
        Me.PanelSuccess.Controls.Add(Me.PictureBox1)
        Me.PanelSuccess.Controls.Add(Me.LabelX11)
        Me.PanelSuccess.Controls.Add(Me.Label14)
        Me.PanelSuccess.Location = New System.Drawing.Point(208, 3)
        Me.PanelSuccess.Name = "PanelSuccess"
        Me.PanelSuccess.Size = New System.Drawing.Size(321, 317)
        Me.PanelSuccess.TabIndex = 23
        Me.PanelSuccess.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(9, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 32)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(45, 9)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(267, 23)
        Me.LabelX11.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.LabelX11.TabIndex = 0
        Me.LabelX11.Text = "Activation was successful"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(45, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(267, 69)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "We appreciate your taking the time to activate this copy of QualeTix."
        '
        'PanelLogin
        '
        Me.PanelLogin.Controls.Add(Me.MissingLoginPassword)
        Me.PanelLogin.Controls.Add(Me.MissingLoginUsername)
        Me.PanelLogin.Controls.Add(Me.LabelX8)
        Me.PanelLogin.Controls.Add(Me.txtLoginPassword)
        Me.PanelLogin.Controls.Add(Me.LblValidatingAccount)
        Me.PanelLogin.Controls.Add(Me.LabelX9)
        Me.PanelLogin.Controls.Add(Me.LabelX10)
        Me.PanelLogin.Controls.Add(Me.LinkTechnicalSupport_2)
        Me.PanelLogin.Controls.Add(Me.Label9)
        Me.PanelLogin.Controls.Add(Me.Label12)
        Me.PanelLogin.Controls.Add(Me.txtLoginUsername)
        Me.PanelLogin.Location = New System.Drawing.Point(208, 3)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(321, 317)
        Me.PanelLogin.TabIndex = 22
        Me.PanelLogin.Visible = False
        '
        'MissingLoginPassword
        '
        Me.MissingLoginPassword.BackColor = System.Drawing.Color.Transparent
        Me.MissingLoginPassword.Location = New System.Drawing.Point(292, 130)
        Me.MissingLoginPassword.Name = "MissingLoginPassword"
        Me.MissingLoginPassword.Size = New System.Drawing.Size(17, 20)
        Me.MissingLoginPassword.TabIndex = 26
        Me.MissingLoginPassword.Visible = False
        '
        'MissingLoginUsername
        '
        Me.MissingLoginUsername.BackColor = System.Drawing.Color.Transparent
        Me.MissingLoginUsername.Location = New System.Drawing.Point(292, 81)
        Me.MissingLoginUsername.Name = "MissingLoginUsername"
        Me.MissingLoginUsername.Size = New System.Drawing.Size(17, 20)
        Me.MissingLoginUsername.TabIndex = 25
        Me.MissingLoginUsername.Visible = False
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(10, 107)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(123, 23)
        Me.LabelX8.TabIndex = 21
        Me.LabelX8.Text = "Password :"
        '
        'txtLoginPassword
        '
        Me.txtLoginPassword.Location = New System.Drawing.Point(13, 130)
        Me.txtLoginPassword.MaxLength = 50
        Me.txtLoginPassword.Name = "txtLoginPassword"
        Me.txtLoginPassword.Size = New System.Drawing.Size(296, 20)
        Me.txtLoginPassword.TabIndex = 1
        Me.txtLoginPassword.UseSystemPasswordChar = True
        '
        'LblValidatingAccount
        '
        Me.LblValidatingAccount.BackColor = System.Drawing.Color.Transparent
        Me.LblValidatingAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValidatingAccount.Location = New System.Drawing.Point(10, 160)
        Me.LblValidatingAccount.Name = "LblValidatingAccount"
        Me.LblValidatingAccount.Size = New System.Drawing.Size(299, 21)
        Me.LblValidatingAccount.TabIndex = 19
        Me.LblValidatingAccount.Text = "Validating..."
        Me.LblValidatingAccount.Visible = False
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(10, 9)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(302, 23)
        Me.LabelX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "Inventory Activation Wizard"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(10, 58)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(123, 23)
        Me.LabelX10.TabIndex = 1
        Me.LabelX10.Text = "Username :"
        '
        'LinkTechnicalSupport_2
        '
        Me.LinkTechnicalSupport_2.AutoSize = True
        Me.LinkTechnicalSupport_2.BackColor = System.Drawing.Color.Transparent
        Me.LinkTechnicalSupport_2.Location = New System.Drawing.Point(87, 274)
        Me.LinkTechnicalSupport_2.Name = "LinkTechnicalSupport_2"
        Me.LinkTechnicalSupport_2.Size = New System.Drawing.Size(92, 13)
        Me.LinkTechnicalSupport_2.TabIndex = 2
        Me.LinkTechnicalSupport_2.TabStop = True
        Me.LinkTechnicalSupport_2.Text = "Technical Support"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(13, 275)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(303, 32)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Please contact                               if you experience any difficulties acti" & _
            "vating the software"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(10, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(302, 23)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Enter your account details below"
        '
        'txtLoginUsername
        '
        Me.txtLoginUsername.Location = New System.Drawing.Point(13, 81)
        Me.txtLoginUsername.MaxLength = 50
        Me.txtLoginUsername.Name = "txtLoginUsername"
        Me.txtLoginUsername.Size = New System.Drawing.Size(296, 20)
        Me.txtLoginUsername.TabIndex = 0
        '
        'PanelCreateAccount
        '
        Me.PanelCreateAccount.Controls.Add(Me.MissingConfirmPassword)
        Me.PanelCreateAccount.Controls.Add(Me.MissingPassword)
        Me.PanelCreateAccount.Controls.Add(Me.MissingUsername)
        Me.PanelCreateAccount.Controls.Add(Me.LabelX6)
        Me.PanelCreateAccount.Controls.Add(Me.txtConfirmPassword)
        Me.PanelCreateAccount.Controls.Add(Me.LabelX5)
        Me.PanelCreateAccount.Controls.Add(Me.txtPassword)
        Me.PanelCreateAccount.Controls.Add(Me.LblCreatingAccount)
        Me.PanelCreateAccount.Controls.Add(Me.LabelX3)
        Me.PanelCreateAccount.Controls.Add(Me.LabelX4)
        Me.PanelCreateAccount.Controls.Add(Me.LinkTechnicalSupport_1)
        Me.PanelCreateAccount.Controls.Add(Me.Label10)
        Me.PanelCreateAccount.Controls.Add(Me.Label11)
        Me.PanelCreateAccount.Controls.Add(Me.txtUsername)
        Me.PanelCreateAccount.Location = New System.Drawing.Point(208, 3)
        Me.PanelCreateAccount.Name = "PanelCreateAccount"
        Me.PanelCreateAccount.Size = New System.Drawing.Size(321, 317)
        Me.PanelCreateAccount.TabIndex = 21
        Me.PanelCreateAccount.Visible = False
        '
        'MissingConfirmPassword
        '
        Me.MissingConfirmPassword.BackColor = System.Drawing.Color.Transparent
        Me.MissingConfirmPassword.Location = New System.Drawing.Point(292, 178)
        Me.MissingConfirmPassword.Name = "MissingConfirmPassword"
        Me.MissingConfirmPassword.Size = New System.Drawing.Size(17, 20)
        Me.MissingConfirmPassword.TabIndex = 27
        Me.MissingConfirmPassword.Visible = False
        '
        'MissingPassword
        '
        Me.MissingPassword.BackColor = System.Drawing.Color.Transparent
        Me.MissingPassword.Location = New System.Drawing.Point(292, 130)
        Me.MissingPassword.Name = "MissingPassword"
        Me.MissingPassword.Size = New System.Drawing.Size(17, 20)
        Me.MissingPassword.TabIndex = 26
        Me.MissingPassword.Visible = False
        '
        'MissingUsername
        '
        Me.MissingUsername.BackColor = System.Drawing.Color.Transparent
        Me.MissingUsername.Location = New System.Drawing.Point(292, 81)
        Me.MissingUsername.Name = "MissingUsername"
        Me.MissingUsername.Size = New System.Drawing.Size(17, 20)
        Me.MissingUsername.TabIndex = 25
        Me.MissingUsername.Visible = False
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(10, 155)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(123, 23)
        Me.LabelX6.TabIndex = 23
        Me.LabelX6.Text = "Confirm Password :"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Location = New System.Drawing.Point(13, 178)
        Me.txtConfirmPassword.MaxLength = 50
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.Size = New System.Drawing.Size(296, 20)
        Me.txtConfirmPassword.TabIndex = 2
        Me.txtConfirmPassword.UseSystemPasswordChar = True
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(10, 107)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(123, 23)
        Me.LabelX5.TabIndex = 21
        Me.LabelX5.Text = "Password :"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(13, 130)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(296, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'LblCreatingAccount
        '
        Me.LblCreatingAccount.BackColor = System.Drawing.Color.Transparent
        Me.LblCreatingAccount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreatingAccount.Location = New System.Drawing.Point(10, 213)
        Me.LblCreatingAccount.Name = "LblCreatingAccount"
        Me.LblCreatingAccount.Size = New System.Drawing.Size(299, 21)
        Me.LblCreatingAccount.TabIndex = 19
        Me.LblCreatingAccount.Text = "Creating account..."
        Me.LblCreatingAccount.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(10, 9)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(302, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "Inventory Activation Wizard"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(10, 58)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(123, 23)
        Me.LabelX4.TabIndex = 1
        Me.LabelX4.Text = "Username :"
        '
        'LinkTechnicalSupport_1
        '
        Me.LinkTechnicalSupport_1.AutoSize = True
        Me.LinkTechnicalSupport_1.BackColor = System.Drawing.Color.Transparent
        Me.LinkTechnicalSupport_1.Location = New System.Drawing.Point(87, 274)
        Me.LinkTechnicalSupport_1.Name = "LinkTechnicalSupport_1"
        Me.LinkTechnicalSupport_1.Size = New System.Drawing.Size(92, 13)
        Me.LinkTechnicalSupport_1.TabIndex = 3
        Me.LinkTechnicalSupport_1.TabStop = True
        Me.LinkTechnicalSupport_1.Text = "Technical Support"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(13, 275)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(303, 32)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Please contact                               if you experience any difficulties acti" & _
            "vating the software"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(10, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(302, 25)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Enter your details below to create new account"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(13, 81)
        Me.txtUsername.MaxLength = 50
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(296, 20)
        Me.txtUsername.TabIndex = 0
        '
        'PanelFailed
        '
        Me.PanelFailed.Controls.Add(Me.LinkTechnicalSupport_3)
        Me.PanelFailed.Controls.Add(Me.Label15)
        Me.PanelFailed.Controls.Add(Me.LblReauthorizing)
        Me.PanelFailed.Controls.Add(Me.PictureBox2)
        Me.PanelFailed.Controls.Add(Me.LblErrTitle)
        Me.PanelFailed.Controls.Add(Me.LblErrMsg)
        Me.PanelFailed.Location = New System.Drawing.Point(208, 3)
        Me.PanelFailed.Name = "PanelFailed"
        Me.PanelFailed.Size = New System.Drawing.Size(321, 317)
        Me.PanelFailed.TabIndex = 24
        Me.PanelFailed.Visible = False
        '
        'LinkTechnicalSupport_3
        '
        Me.LinkTechnicalSupport_3.AutoSize = True
        Me.LinkTechnicalSupport_3.BackColor = System.Drawing.Color.Transparent
        Me.LinkTechnicalSupport_3.Location = New System.Drawing.Point(83, 273)
        Me.LinkTechnicalSupport_3.Name = "LinkTechnicalSupport_3"
        Me.LinkTechnicalSupport_3.Size = New System.Drawing.Size(92, 13)
        Me.LinkTechnicalSupport_3.TabIndex = 20
        Me.LinkTechnicalSupport_3.TabStop = True
        Me.LinkTechnicalSupport_3.Text = "Technical Support"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(9, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(303, 32)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Please contact                               if you experience any difficulties acti" & _
            "vating the software."
        '
        'LblReauthorizing
        '
        Me.LblReauthorizing.BackColor = System.Drawing.Color.Transparent
        Me.LblReauthorizing.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReauthorizing.ForeColor = System.Drawing.Color.Black
        Me.LblReauthorizing.Location = New System.Drawing.Point(9, 248)
        Me.LblReauthorizing.Name = "LblReauthorizing"
        Me.LblReauthorizing.Size = New System.Drawing.Size(303, 16)
        Me.LblReauthorizing.TabIndex = 5
        Me.LblReauthorizing.Text = "Re-authorizing..."
        Me.LblReauthorizing.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(9, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(53, 49)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'LblErrTitle
        '
        Me.LblErrTitle.BackColor = System.Drawing.Color.Transparent
        Me.LblErrTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblErrTitle.Location = New System.Drawing.Point(68, 9)
        Me.LblErrTitle.Name = "LblErrTitle"
        Me.LblErrTitle.Size = New System.Drawing.Size(244, 23)
        Me.LblErrTitle.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.LblErrTitle.TabIndex = 0
        Me.LblErrTitle.Text = "Re-authorization Failed"
        '
        'LblErrMsg
        '
        Me.LblErrMsg.BackColor = System.Drawing.Color.Transparent
        Me.LblErrMsg.Location = New System.Drawing.Point(68, 35)
        Me.LblErrMsg.Name = "LblErrMsg"
        Me.LblErrMsg.Size = New System.Drawing.Size(244, 207)
        Me.LblErrMsg.TabIndex = 3
        Me.LblErrMsg.Text = ".."
        '
        'LblEnterActCode
        '
        Me.LblEnterActCode.ActiveLinkColor = System.Drawing.Color.LightGray
        Me.LblEnterActCode.AutoSize = True
        Me.LblEnterActCode.BackColor = System.Drawing.Color.Transparent
        Me.LblEnterActCode.LinkColor = System.Drawing.Color.White
        Me.LblEnterActCode.Location = New System.Drawing.Point(23, 297)
        Me.LblEnterActCode.Name = "LblEnterActCode"
        Me.LblEnterActCode.Size = New System.Drawing.Size(150, 13)
        Me.LblEnterActCode.TabIndex = 21
        Me.LblEnterActCode.TabStop = True
        Me.LblEnterActCode.Text = "Enter another activation code"
        Me.LblEnterActCode.Visible = False
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(199, 269)
        Me.ReflectionImage1.TabIndex = 19
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(446, 333)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 24)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBack.Enabled = False
        Me.btnBack.Location = New System.Drawing.Point(234, 333)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(76, 24)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "< Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(316, 333)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(76, 24)
        Me.btnNext.TabIndex = 5
        Me.btnNext.TabStop = False
        Me.btnNext.Text = "Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'FrmActivate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(532, 369)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.PanelMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmActivate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QualeTix Activation Wizard"
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelWelcome.ResumeLayout(False)
        Me.PanelActivation.ResumeLayout(False)
        Me.PanelActivation.PerformLayout()
        Me.PanelSuccess.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLogin.PerformLayout()
        Me.PanelCreateAccount.ResumeLayout(False)
        Me.PanelCreateAccount.PerformLayout()
        Me.PanelFailed.ResumeLayout(False)
        Me.PanelFailed.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnBuyNow_2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCode3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCode1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkTechnicalSupport_4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents PanelActivation As System.Windows.Forms.Panel
    Friend WithEvents LblValidating As System.Windows.Forms.Label
    Friend WithEvents PanelCreateAccount As System.Windows.Forms.Panel
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents LblCreatingAccount As System.Windows.Forms.Label
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LinkTechnicalSupport_1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents MissingConfirmPassword As QualeTix.MissingField
    Friend WithEvents MissingPassword As QualeTix.MissingField
    Friend WithEvents MissingUsername As QualeTix.MissingField
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents MissingLoginPassword As QualeTix.MissingField
    Friend WithEvents MissingLoginUsername As QualeTix.MissingField
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLoginPassword As System.Windows.Forms.TextBox
    Friend WithEvents LblValidatingAccount As System.Windows.Forms.Label
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LinkTechnicalSupport_2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLoginUsername As System.Windows.Forms.TextBox
    Friend WithEvents PanelSuccess As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelWelcome As System.Windows.Forms.Panel
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblDesc As System.Windows.Forms.Label
    Friend WithEvents btnBuyNow_1 As System.Windows.Forms.Button
    Friend WithEvents optActivate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEvaluate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LblEvaluate As System.Windows.Forms.Label
    Friend WithEvents LblUpgradeDesc As System.Windows.Forms.Label
    Friend WithEvents PanelFailed As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblErrTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblErrMsg As System.Windows.Forms.Label
    Friend WithEvents LblReauthorizing As System.Windows.Forms.Label
    Friend WithEvents LinkTechnicalSupport_3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LblEnterActCode As System.Windows.Forms.LinkLabel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tprog As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
