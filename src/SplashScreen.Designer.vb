<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen))
        Me.Version = New System.Windows.Forms.Label()
        Me.LblCopyright = New System.Windows.Forms.Label()
        Me.PanelFooter = New System.Windows.Forms.Panel()
        Me.TimerLoading = New System.Windows.Forms.Timer(Me.components)
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblStatus = New DevComponents.DotNetBar.LabelX()
        Me.PanelSplashBody = New DevComponents.DotNetBar.PanelEx()
        Me.PanelInnerBody = New System.Windows.Forms.Panel()
        Me.PanelAbout = New System.Windows.Forms.Panel()
        Me.LblStrReauthOn = New DevComponents.DotNetBar.LabelX()
        Me.LblReauthOn = New System.Windows.Forms.Label()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LblLicense = New System.Windows.Forms.Label()
        Me.LinkWebsite = New System.Windows.Forms.LinkLabel()
        Me.LblW = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.PanelLogin = New System.Windows.Forms.Panel()
        Me.ComboCompany = New System.Windows.Forms.ComboBox()
        Me.btnLogin = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LblLogin = New System.Windows.Forms.Label()
        Me.PictureLogin = New System.Windows.Forms.PictureBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblWarning = New System.Windows.Forms.Label()
        Me.progressLoading = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelFooter.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.PanelSplashBody.SuspendLayout()
        Me.PanelInnerBody.SuspendLayout()
        Me.PanelAbout.SuspendLayout()
        Me.PanelLogin.SuspendLayout()
        CType(Me.PictureLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.Gainsboro
        Me.Version.Location = New System.Drawing.Point(362, 13)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(72, 13)
        Me.Version.TabIndex = 3
        Me.Version.Text = "Version 2.3"
        '
        'LblCopyright
        '
        Me.LblCopyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LblCopyright.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopyright.ForeColor = System.Drawing.Color.White
        Me.LblCopyright.Location = New System.Drawing.Point(4, 17)
        Me.LblCopyright.Name = "LblCopyright"
        Me.LblCopyright.Size = New System.Drawing.Size(241, 16)
        Me.LblCopyright.TabIndex = 4
        Me.LblCopyright.Text = "Copyright © 2010. All rights reserved."
        '
        'PanelFooter
        '
        Me.PanelFooter.BackColor = System.Drawing.Color.Transparent
        Me.PanelFooter.BackgroundImage = CType(resources.GetObject("PanelFooter.BackgroundImage"), System.Drawing.Image)
        Me.PanelFooter.Controls.Add(Me.LblCopyright)
        Me.PanelFooter.Controls.Add(Me.Version)
        Me.PanelFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFooter.Location = New System.Drawing.Point(0, 290)
        Me.PanelFooter.Name = "PanelFooter"
        Me.PanelFooter.Size = New System.Drawing.Size(443, 35)
        Me.PanelFooter.TabIndex = 0
        '
        'TimerLoading
        '
        '
        'PanelHeader
        '
        Me.PanelHeader.BackgroundImage = CType(resources.GetObject("PanelHeader.BackgroundImage"), System.Drawing.Image)
        Me.PanelHeader.Controls.Add(Me.Label1)
        Me.PanelHeader.Controls.Add(Me.LblStatus)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(443, 74)
        Me.PanelHeader.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "QualeTix 2011"
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.Transparent
        Me.LblStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.ForeColor = System.Drawing.Color.Gainsboro
        Me.LblStatus.Location = New System.Drawing.Point(12, 38)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(422, 23)
        Me.LblStatus.TabIndex = 1
        Me.LblStatus.Text = "Loading..."
        '
        'PanelSplashBody
        '
        '
        '
        '
        Me.PanelSplashBody.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelSplashBody.Controls.Add(Me.PanelInnerBody)
        Me.PanelSplashBody.Location = New System.Drawing.Point(0, 67)
        Me.PanelSplashBody.Name = "PanelSplashBody"
        Me.PanelSplashBody.Size = New System.Drawing.Size(443, 233)
        '
        '
        '
        Me.PanelSplashBody.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelSplashBody.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelSplashBody.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.PanelSplashBody.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelSplashBody.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelSplashBody.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelSplashBody.Style.GradientAngle = 90
        Me.PanelSplashBody.TabIndex = 18
        '
        'PanelInnerBody
        '
        Me.PanelInnerBody.BackgroundImage = CType(resources.GetObject("PanelInnerBody.BackgroundImage"), System.Drawing.Image)
        Me.PanelInnerBody.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelInnerBody.Controls.Add(Me.PanelAbout)
        Me.PanelInnerBody.Controls.Add(Me.PanelLogin)
        Me.PanelInnerBody.Controls.Add(Me.LblWarning)
        Me.PanelInnerBody.Controls.Add(Me.progressLoading)
        Me.PanelInnerBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInnerBody.Location = New System.Drawing.Point(0, 0)
        Me.PanelInnerBody.Name = "PanelInnerBody"
        Me.PanelInnerBody.Size = New System.Drawing.Size(443, 233)
        Me.PanelInnerBody.TabIndex = 0
        '
        'PanelAbout
        '
        Me.PanelAbout.BackColor = System.Drawing.Color.Transparent
        Me.PanelAbout.Controls.Add(Me.LblStrReauthOn)
        Me.PanelAbout.Controls.Add(Me.LblReauthOn)
        Me.PanelAbout.Controls.Add(Me.LabelX2)
        Me.PanelAbout.Controls.Add(Me.LabelX1)
        Me.PanelAbout.Controls.Add(Me.LblLicense)
        Me.PanelAbout.Controls.Add(Me.LinkWebsite)
        Me.PanelAbout.Controls.Add(Me.LblW)
        Me.PanelAbout.Controls.Add(Me.btnClose)
        Me.PanelAbout.Location = New System.Drawing.Point(8, 26)
        Me.PanelAbout.Name = "PanelAbout"
        Me.PanelAbout.Size = New System.Drawing.Size(427, 189)
        Me.PanelAbout.TabIndex = 24
        Me.PanelAbout.Visible = False
        '
        'LblStrReauthOn
        '
        Me.LblStrReauthOn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrReauthOn.Location = New System.Drawing.Point(284, 30)
        Me.LblStrReauthOn.Name = "LblStrReauthOn"
        Me.LblStrReauthOn.Size = New System.Drawing.Size(111, 23)
        Me.LblStrReauthOn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LblStrReauthOn.TabIndex = 15
        Me.LblStrReauthOn.Text = "Re-authorization on:"
        Me.LblStrReauthOn.Visible = False
        '
        'LblReauthOn
        '
        Me.LblReauthOn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReauthOn.Location = New System.Drawing.Point(283, 52)
        Me.LblReauthOn.Name = "LblReauthOn"
        Me.LblReauthOn.Size = New System.Drawing.Size(138, 14)
        Me.LblReauthOn.TabIndex = 14
        Me.LblReauthOn.Text = ".."
        Me.LblReauthOn.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(7, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(154, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "This product is licensed to:"
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(7, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(193, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "QualeTix 2011"
        '
        'LblLicense
        '
        Me.LblLicense.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicense.Location = New System.Drawing.Point(7, 52)
        Me.LblLicense.Name = "LblLicense"
        Me.LblLicense.Size = New System.Drawing.Size(271, 14)
        Me.LblLicense.TabIndex = 9
        Me.LblLicense.Text = "Free Edition"
        '
        'LinkWebsite
        '
        Me.LinkWebsite.AutoSize = True
        Me.LinkWebsite.Location = New System.Drawing.Point(7, 172)
        Me.LinkWebsite.Name = "LinkWebsite"
        Me.LinkWebsite.Size = New System.Drawing.Size(132, 13)
        Me.LinkWebsite.TabIndex = 1
        Me.LinkWebsite.TabStop = True
        Me.LinkWebsite.Text = "http://www.velrotro.example"
        '
        'LblW
        '
        Me.LblW.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblW.ForeColor = System.Drawing.Color.DimGray
        Me.LblW.Location = New System.Drawing.Point(8, 97)
        Me.LblW.Name = "LblW"
        Me.LblW.Size = New System.Drawing.Size(414, 41)
        Me.LblW.TabIndex = 5
        Me.LblW.Text = resources.GetString("LblW.Text")
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(342, 144)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PanelLogin
        '
        Me.PanelLogin.BackColor = System.Drawing.Color.Transparent
        Me.PanelLogin.Controls.Add(Me.ComboCompany)
        Me.PanelLogin.Controls.Add(Me.btnLogin)
        Me.PanelLogin.Controls.Add(Me.btnExit)
        Me.PanelLogin.Controls.Add(Me.Label6)
        Me.PanelLogin.Controls.Add(Me.LblLogin)
        Me.PanelLogin.Controls.Add(Me.PictureLogin)
        Me.PanelLogin.Controls.Add(Me.txtPassword)
        Me.PanelLogin.Controls.Add(Me.txtUsername)
        Me.PanelLogin.Controls.Add(Me.Label5)
        Me.PanelLogin.Controls.Add(Me.Label4)
        Me.PanelLogin.Location = New System.Drawing.Point(18, 18)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(396, 197)
        Me.PanelLogin.TabIndex = 23
        Me.PanelLogin.Visible = False
        '
        'ComboCompany
        '
        Me.ComboCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCompany.FormattingEnabled = True
        Me.ComboCompany.Location = New System.Drawing.Point(76, 45)
        Me.ComboCompany.Name = "ComboCompany"
        Me.ComboCompany.Size = New System.Drawing.Size(174, 21)
        Me.ComboCompany.TabIndex = 4
        '
        'btnLogin
        '
        Me.btnLogin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnLogin.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLogin.Location = New System.Drawing.Point(76, 155)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(75, 23)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Text = "Login"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(157, 155)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(73, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Company :"
        '
        'LblLogin
        '
        Me.LblLogin.AutoSize = True
        Me.LblLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLogin.Location = New System.Drawing.Point(73, 10)
        Me.LblLogin.Name = "LblLogin"
        Me.LblLogin.Size = New System.Drawing.Size(37, 13)
        Me.LblLogin.TabIndex = 0
        Me.LblLogin.Text = "Login"
        '
        'PictureLogin
        '
        Me.PictureLogin.Image = CType(resources.GetObject("PictureLogin.Image"), System.Drawing.Image)
        Me.PictureLogin.Location = New System.Drawing.Point(0, 10)
        Me.PictureLogin.Name = "PictureLogin"
        Me.PictureLogin.Size = New System.Drawing.Size(64, 64)
        Me.PictureLogin.TabIndex = 6
        Me.PictureLogin.TabStop = False
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(76, 130)
        Me.txtPassword.MaxLength = 255
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(309, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(76, 88)
        Me.txtUsername.MaxLength = 255
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(309, 20)
        Me.txtUsername.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Password :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Username :"
        '
        'LblWarning
        '
        Me.LblWarning.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWarning.ForeColor = System.Drawing.Color.DimGray
        Me.LblWarning.Location = New System.Drawing.Point(5, 183)
        Me.LblWarning.Name = "LblWarning"
        Me.LblWarning.Size = New System.Drawing.Size(433, 36)
        Me.LblWarning.TabIndex = 20
        Me.LblWarning.Text = resources.GetString("LblWarning.Text")
        '
        'progressLoading
        '
        Me.progressLoading.Location = New System.Drawing.Point(7, 157)
        Me.progressLoading.Maximum = 10
        Me.progressLoading.Name = "progressLoading"
        Me.progressLoading.Size = New System.Drawing.Size(126, 23)
        Me.progressLoading.TabIndex = 17
        Me.progressLoading.TabStop = False
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(443, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PanelFooter)
        Me.Controls.Add(Me.PanelSplashBody)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanelFooter.ResumeLayout(False)
        Me.PanelFooter.PerformLayout()
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        Me.PanelSplashBody.ResumeLayout(False)
        Me.PanelInnerBody.ResumeLayout(False)
        Me.PanelAbout.ResumeLayout(False)
        Me.PanelAbout.PerformLayout()
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelLogin.PerformLayout()
        CType(Me.PictureLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents PanelFooter As System.Windows.Forms.Panel
    Friend WithEvents TimerLoading As System.Windows.Forms.Timer
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblStatus As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelSplashBody As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LblWarning As System.Windows.Forms.Label
    Friend WithEvents progressLoading As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents PanelInnerBody As System.Windows.Forms.Panel
    Friend WithEvents PanelAbout As System.Windows.Forms.Panel
    Friend WithEvents LblStrReauthOn As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblReauthOn As System.Windows.Forms.Label
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblLicense As System.Windows.Forms.Label
    Friend WithEvents LinkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents LblW As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents ComboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents btnLogin As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblLogin As System.Windows.Forms.Label
    Friend WithEvents PictureLogin As System.Windows.Forms.PictureBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
