Imports System.IO
''' <summary>
''' A fixed-size preview that shows one of five layout panels at a time and pushes style colours and
''' footer text to the matching controls in every layout at once.
''' </summary>
Public Class ReportStyleEditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Same width and height as each template panel in the designer, so a docked template fills the
    ''' control exactly.
    ''' </summary>
    Const maxWidth As Int16 = 204
    Const maxHeight As Int16 = 246

    ''' <summary>
    ''' Holds whichever panel ChangeTemplate last docked and showed.
    ''' </summary>
    Dim selectedTemplate As New Panel
    ''' <summary>
    ''' Only the ReportTemplate setter calls ChangeTemplate, so until the setter runs no panel has
    ''' been hidden or docked, even though this field already says TemplateA.
    ''' </summary>
    Dim _template As Template = Template.TemplateA
    ''' <summary>
    ''' Source stream of the current logo image, kept open while the image is in use.
    ''' </summary>
    Dim logoStream As MemoryStream

    Public Property ReportTemplate() As Template
        Get
            Return _template
        End Get
        Set(ByVal val As Template)
            _template = val
            ' Setting the same value again still reruns ChangeTemplate, which reloads the logo
            ' when the invoice layout is chosen.
            ChangeTemplate(_template)
        End Set
    End Property

    Public Enum Template
        TemplateA
        TemplateB
        TemplateC
        TemplateD
        TemplateInv
    End Enum

    ''' <summary>
    ''' All five panels stay in Controls, and hiding them is what keeps only one visible.
    ''' </summary>
    Private Sub HideAll()
        TemplateA.Hide()
        TemplateB.Hide()
        TemplateC.Hide()
        TemplateD.Hide()
        TemplateInv.Hide()
    End Sub

    ''' <summary>
    ''' Hides every panel, then docks and shows the chosen one. A panel that was docked earlier
    ''' keeps Dock set to Fill but stays hidden, so the newly shown one is the only thing on screen.
    ''' </summary>
    Private Sub ChangeTemplate(ByVal newTemplate As Template)

        ' Must come before the new panel is shown, or the previously selected panel would still be
        ' visible behind it.
        HideAll()

        'Clear logo bg img
        Dim oldLogo As Image = picLogo.BackgroundImage
        picLogo.BackgroundImage = Nothing
        If oldLogo IsNot Nothing Then oldLogo.Dispose()
        If logoStream IsNot Nothing Then logoStream.Dispose()
        logoStream = Nothing

        ' The logo is cleared first, so only the TemplateInv branch shows a picture. If loading
        ' fails, the logo stays empty rather than showing a stale image.
        Select Case newTemplate
            Case Template.TemplateA
                selectedTemplate = Me.TemplateA
            Case Template.TemplateB
                selectedTemplate = Me.TemplateB
            Case Template.TemplateC
                selectedTemplate = Me.TemplateC
            Case Template.TemplateD
                selectedTemplate = Me.TemplateD
            Case Template.TemplateInv
                selectedTemplate = Me.TemplateInv

                'Set companylogo
                Call loadCompanyLogo()
        End Select

        'Resize Controll and set Visible
        Me.Size = New System.Drawing.Size(204, 246)
        ' The preview is always 204 by 246, so Fill puts the panel at the origin at its designer
        ' size.
        selectedTemplate.Dock = DockStyle.Fill
        selectedTemplate.Visible = True
    End Sub


    ''' <summary>
    ''' Reads the CompanyLogo setting, casts it to a byte array and decodes it into picLogo's
    ''' background. Any exception is swallowed, including a failed cast or unreadable image data,
    ''' which leaves the logo blank.
    ''' </summary>
    Private Sub loadCompanyLogo()

        Try
            Dim tmp = ModMain.GetSetting("CompanyLogo")
            If tmp.ToString.Length > 0 Then
                Dim LogoBytes As Byte() = CType(tmp, Byte())
                ' The stream is not closed, because Image.FromStream needs its source stream to
                ' stay open for as long as the image is used.
                Dim ms As MemoryStream = New MemoryStream(LogoBytes)
                picLogo.BackgroundImage = Image.FromStream(ms)
                logoStream = ms
            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "StylePropertyGrid"

    Public Class StyleGroup
    End Class

    ''' <summary>
    ''' Every style property below follows one pattern. The setter writes the same value to each
    ''' matching control across all layouts, and the getter reads only the first of them. The getter
    ''' therefore matches every copy only while changes go through the setter.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property LinesColor() As Drawing.Color
        Get
            Return Me.line1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            ' Covers line1 through line19, so the header rules, table rules and total-box strokes
            ' of all five layouts change together.
            line1.BackColor = _Value
            line2.BackColor = _Value
            line3.BackColor = _Value
            line4.BackColor = _Value
            line5.BackColor = _Value
            line6.BackColor = _Value
            line7.BackColor = _Value
            line8.BackColor = _Value
            line9.BackColor = _Value
            line10.BackColor = _Value
            line11.BackColor = _Value
            line12.BackColor = _Value
            line13.BackColor = _Value
            line14.BackColor = _Value
            line15.BackColor = _Value
            line16.BackColor = _Value
            line17.BackColor = _Value
            line18.BackColor = _Value
            line19.BackColor = _Value
        End Set
    End Property

    ''' <summary>
    ''' Only the four report layouts have a header box; the invoice layout has none.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property boxHeaderColor() As Drawing.Color
        Get
            Return Me.headerBox1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            headerBox1.BackColor = _Value
            headerBox2.BackColor = _Value
            headerBox3.BackColor = _Value
            headerBox4.BackColor = _Value
        End Set
    End Property

    ''' <summary>
    ''' This sets the inner fill only. The one-pixel frame around each box comes from the border
    ''' panel's own colour showing through its Padding of 1, which boxDetailsBorderColor controls.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property boxDetailsColor() As Drawing.Color
        Get
            Return Me.detailsBox1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            detailsBox1.BackColor = _Value
            detailsBox2.BackColor = _Value
            detailsBox3.BackColor = _Value
        End Set
    End Property
    <System.ComponentModel.Category("Style")> _
    Public Property boxDetailsBorderColor() As Drawing.Color
        Get
            Return Me.detailsBorder1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            detailsBorder1.BackColor = _Value
            detailsBorder2.BackColor = _Value
            detailsBorder3.BackColor = _Value
        End Set
    End Property

    ''' <summary>
    ''' Covers the fifteen column-shading panels, three per layout.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property boxDataColor() As Drawing.Color
        Get
            Return Me.coloredField1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            coloredField1.BackColor = _Value
            coloredField2.BackColor = _Value
            coloredField3.BackColor = _Value
            coloredField4.BackColor = _Value
            coloredField5.BackColor = _Value
            coloredField6.BackColor = _Value
            coloredField7.BackColor = _Value
            coloredField8.BackColor = _Value
            coloredField9.BackColor = _Value
            coloredField10.BackColor = _Value
            coloredField11.BackColor = _Value
            coloredField12.BackColor = _Value
            coloredField13.BackColor = _Value
            coloredField14.BackColor = _Value
            coloredField15.BackColor = _Value
        End Set
    End Property


    ''' <summary>
    ''' footerN is docked inside footerborderN with a Padding of 1, so these two properties colour
    ''' the fill and the frame separately.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property FooterColor() As Drawing.Color
        Get
            Return Me.footer1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            footer1.BackColor = _Value
            footer2.BackColor = _Value
            footer3.BackColor = _Value
            footer4.BackColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property FooterBorderColor() As Drawing.Color
        Get
            Return Me.footerborder1.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            footerborder1.BackColor = _Value
            footerborder2.BackColor = _Value
            footerborder3.BackColor = _Value
            footerborder4.BackColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property TitleTextColor() As Drawing.Color
        Get
            Return Me.LblTitle1.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblTitle1.ForeColor = _Value
            LblTitle2.ForeColor = _Value
            LblTitle3.ForeColor = _Value
            LblTitle4.ForeColor = _Value
        End Set
    End Property

    ''' <summary>
    ''' Only TemplateD has a summary box.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
    Public Property SummaryBoxColor() As Drawing.Color
        Get
            Return Me.summaryBox.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            summaryBox.BackColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property SummaryBoxBorderColor() As Drawing.Color
        Get
            Return Me.summaryBoxBorder.BackColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            summaryBoxBorder.BackColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property PrintDateTextColor() As Drawing.Color
        Get
            Return Me.LblPrintDate1.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblPrintDate1.ForeColor = _Value
            LblPrintDate2.ForeColor = _Value
            LblPrintDate3.ForeColor = _Value
            LblPrintDate4.ForeColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property PageNumTextColor() As Drawing.Color
        Get
            Return Me.LblPageNum1.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblPageNum1.ForeColor = _Value
            LblPageNum2.ForeColor = _Value
            LblPageNum3.ForeColor = _Value
            LblPageNum4.ForeColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
       Public Property InvCompanyNameTextColor() As Drawing.Color
        Get
            Return Me.LblInvCompanyName.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblInvCompanyName.ForeColor = _Value
        End Set
    End Property


    <System.ComponentModel.Category("Style")> _
      Public Property InvCompanyInfoColor() As Drawing.Color
        Get
            Return Me.LblInvInfo1.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblInvInfo1.ForeColor = _Value
            LblInvInfo2.ForeColor = _Value
            LblInvInfo3.ForeColor = _Value
            LblInvInfo4.ForeColor = _Value
            LblInvInfo5.ForeColor = _Value
            LblInvInfo6.ForeColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
       Public Property InvTextColor() As Drawing.Color
        Get
            Return Me.LblInvText.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblInvText.ForeColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
       Public Property InvNotesTextColor() As Drawing.Color
        Get
            Return Me.LblNotes.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblNotes.ForeColor = _Value
        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
       Public Property InvPaymentMethodTextColor() As Drawing.Color
        Get
            Return Me.LblPaymentMethod.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblPaymentMethod.ForeColor = _Value
        End Set
    End Property

    ''' <summary>
    ''' The value must not be Nothing, because Length is read after the text is set. The label has a
    ''' fixed width of 201, so longer text gets a smaller font.
    ''' </summary>
    <System.ComponentModel.Category("Style")> _
       Public Property InvFooterText() As String
        Get
            Return Me.LblInvFooterText.Text
        End Get
        Set(ByVal _Value As String)
            LblInvFooterText.Text = _Value
            ' For example, the default "THANK YOU FOR YOUR BUSINESS" is 27 characters and gets
            ' 8pt, while a 31-character footer gets 7pt.
            If _Value.Length > 30 Then
                ' Only the family and size are given, so the new font is regular weight.
                Me.LblInvFooterText.Font = New System.Drawing.Font("Tahoma", 7.0!)
            Else
                Me.LblInvFooterText.Font = New System.Drawing.Font("Tahoma", 8.0!)
            End If

        End Set
    End Property

    <System.ComponentModel.Category("Style")> _
    Public Property InvFooterTextColor() As Drawing.Color
        Get
            Return Me.LblInvFooterText.ForeColor
        End Get
        Set(ByVal _Value As System.Drawing.Color)
            LblInvFooterText.ForeColor = _Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Any attempt to resize, whether from the designer, docking or code, is snapped back to 204 by
    ''' 246. Once the control is at that size, the assignments change nothing further.
    ''' </summary>
    Private Sub ReportStyleEditor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Width = maxWidth
        Me.Height = maxHeight
    End Sub

    Private Sub ReportStyleEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
