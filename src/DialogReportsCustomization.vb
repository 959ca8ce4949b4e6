''' <summary>
''' Holds five ReportStyleEditor previews, one for each Template value, and moves their style
''' properties in and out of the database. The same Template value selects the editor and the key
''' prefix (A_, B_, C_, D_ or Inv_) in GetReportEditor, SaveTemplate and LoadTemplate. Each stored
''' key is that prefix followed by a name from ReportStyleProperties. UpdateTemplate copies a whole
''' style from another editor into the matching preview here. Save writes every template and then
''' disposes the form, while Cancel or closing disposes it without writing anything.
''' </summary>
Public Class DialogReportsCustomization
    ''' <summary>
    ''' Every Select on this enum sends unknown values to template A and editor 1, so a new member
    ''' must be added to all three selectors.
    ''' </summary>
    Enum Template
        TemplateA
        TemplateB
        TemplateC
        TemplateD
        TemplateInv
    End Enum

    ''' <summary>
    ''' Any way of closing, including the title bar, disposes the form and its five editors.
    ''' </summary>
    Private Sub DialogReportsCustomization_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Outside the premium edition nothing is read, and the editors keep the colours and footer
    ''' text set in the designer.
    ''' </summary>
    Private Sub DialogReportsCustomization_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If licenseStatus = LicStatusEnum.PremiumEdition Then
            LoadTemplate(Template.TemplateA)
            LoadTemplate(Template.TemplateB)
            LoadTemplate(Template.TemplateC)
            LoadTemplate(Template.TemplateD)
            LoadTemplate(Template.TemplateInv)
        End If

    End Sub

    ''' <summary>
    ''' Each name in ReportStyleProperties is read from Editor and written to the preview for
    ''' RepTemplate, so Editor itself is left unchanged.
    ''' </summary>
    Public Sub UpdateTemplate(ByVal RepTemplate As Template, ByVal Editor As ReportStyleEditor)
        Dim tmpEditor As ReportStyleEditor
        Dim i As Integer

        tmpEditor = GetReportEditor(RepTemplate)

        For i = 0 To ReportStyleProperties.Length - 1 'update the template
            setProperty(tmpEditor, ReportStyleProperties(i), getProperty(Editor, ReportStyleProperties(i)))
            ' Lets the preview repaint and stay responsive between property copies.
            Application.DoEvents()
        Next

    End Sub

    Private Function GetReportEditor(ByVal RepTemplate As Template) As ReportStyleEditor
        Select Case RepTemplate
            Case Template.TemplateA

                Return Me.ReportStyleEditor1

            Case Template.TemplateB

                Return Me.ReportStyleEditor2

            Case Template.TemplateC

                Return Me.ReportStyleEditor3

            Case Template.TemplateD

                Return Me.ReportStyleEditor4

            Case Template.TemplateInv

                Return Me.ReportStyleEditor5
            Case Else

                Return Me.ReportStyleEditor1

        End Select
    End Function
    ''' <summary>
    ''' These buttons pass DialogCustomizeReport's own Template enum, not the one declared in this
    ''' class.
    ''' </summary>
    Private Sub btnCustomStyle1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomStyle1.Click
        DialogCustomizeReport.StartUpdateStyle(DialogCustomizeReport.Template.TemplateA)
    End Sub

    Private Sub btnCustomStyle2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomStyle2.Click
        DialogCustomizeReport.StartUpdateStyle(DialogCustomizeReport.Template.TemplateB)
    End Sub

    Private Sub btnCustomStyle3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomStyle3.Click
        DialogCustomizeReport.StartUpdateStyle(DialogCustomizeReport.Template.TemplateC)
    End Sub

    Private Sub btnCustomStyle4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomStyle4.Click
        DialogCustomizeReport.StartUpdateStyle(DialogCustomizeReport.Template.TemplateD)
    End Sub

    Private Sub btnCustomStyle5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomStyle5.Click
        DialogCustomizeReport.StartUpdateStyle(DialogCustomizeReport.Template.TemplateInv)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A non-premium user gets DialogNA, and this dialog stays open with nothing written.
        If licenseStatus <> LicStatusEnum.PremiumEdition Then
            DialogNA.ShowDialog()
            Exit Sub
        End If
        Me.UseWaitCursor = True
        SaveTemplate(Template.TemplateA)
        SaveTemplate(Template.TemplateB)
        SaveTemplate(Template.TemplateC)
        SaveTemplate(Template.TemplateD)
        SaveTemplate(Template.TemplateInv)
        Me.UseWaitCursor = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Keys are the prefix plus the property name, so template A's footer text goes to
    ''' "A_InvFooterText".
    ''' </summary>
    Private Sub SaveTemplate(ByVal RepTemplate As Template)
        Dim Editor As ReportStyleEditor
        Dim prefix As String
        Dim colorValue As Color
        Dim i As Integer

        Select Case RepTemplate
            Case Template.TemplateA
                Editor = Me.ReportStyleEditor1
                prefix = "A_"
            Case Template.TemplateB
                Editor = Me.ReportStyleEditor2
                prefix = "B_"
            Case Template.TemplateC
                Editor = Me.ReportStyleEditor3
                prefix = "C_"
            Case Template.TemplateD
                Editor = Me.ReportStyleEditor4
                prefix = "D_"

            Case Template.TemplateInv
                Editor = Me.ReportStyleEditor5
                prefix = "Inv_"
            Case Else
                Editor = Me.ReportStyleEditor1
                prefix = "A_"
        End Select

        For i = 0 To ReportStyleProperties.Length - 1
            ' The comparison ignores case, and every name except InvFooterText is treated as a
            ' Color.
            If (ReportStyleProperties(i)).ToLower <> "invfootertext" Then 'not a color
                colorValue = getProperty(Editor, ReportStyleProperties(i))
                ' Stored as the ARGB integer, so an opaque (65,130,165) becomes -12483931 because
                ' the alpha byte 255 sets the sign bit.
                SetDBVar(prefix & ReportStyleProperties(i), colorValue.ToArgb)
            Else
                SetDBVar(prefix & ReportStyleProperties(i), getProperty(Editor, ReportStyleProperties(i)))
            End If
            Application.DoEvents()
        Next
    End Sub

    Private Sub LoadTemplate(ByVal RepTemplate As Template)
        Dim Editor As ReportStyleEditor
        Dim prefix As String
        Dim strValue As String
        Dim iValue As Integer
        Dim i As Integer

        Select Case RepTemplate
            Case Template.TemplateA
                Editor = Me.ReportStyleEditor1
                prefix = "A_"
            Case Template.TemplateB
                Editor = Me.ReportStyleEditor2
                prefix = "B_"
            Case Template.TemplateC
                Editor = Me.ReportStyleEditor3
                prefix = "C_"
            Case Template.TemplateD
                Editor = Me.ReportStyleEditor4
                prefix = "D_"

            Case Template.TemplateInv
                Editor = Me.ReportStyleEditor5
                prefix = "Inv_"
            Case Else
                Editor = Me.ReportStyleEditor1
                prefix = "A_"
        End Select

        For i = 0 To ReportStyleProperties.Length - 1
            If (ReportStyleProperties(i)).ToLower <> "invfootertext" Then
                ' The empty default marks a missing key, and the editor then keeps its current
                ' colour.
                strValue = GetDBVar(prefix & ReportStyleProperties(i), "")
                If Len(strValue) > 0 Then
                    ' VB's implicit String-to-Integer conversion needs the stored integer text, so
                    ' -12483931 is read back as opaque (65,130,165).
                    iValue = strValue
                    setProperty(Editor, ReportStyleProperties(i), Color.FromArgb(iValue))
                End If

            Else
                ' Unlike the colours, the footer text is always set, so a missing key leaves it
                ' blank.
                setProperty(Editor, ReportStyleProperties(i), GetDBVar(prefix & ReportStyleProperties(i), ""))
            End If
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' The editors' current settings are discarded because nothing is written to the database.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
