Partial Public Class DialogCustomizeReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing the form by any route disposes it. Only OK_Button_Click calls UpdateTemplate before
    ''' that, so every other route drops the edits made to ReportEditor.
    ''' </summary>
    Private Sub DialogCustomizeReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Discards the edits: nothing from ReportEditor is written back to DialogReportsCustomization
    ''' before the form is disposed.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Dispose()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Saving has to come before Dispose, because UpdateTemplate is handed this form's
        ' ReportEditor and the _template set in StartUpdateStyle.
        DialogReportsCustomization.UpdateTemplate(_template, ReportEditor)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Hides every layout panel so StartUpdateStyle can then show just one. Without it, any panel
    ''' visible at the start would overlap the chosen one, since adjustPanels places them all at the
    ''' same position.
    ''' </summary>
    Private Sub HideAll()
        panelTemplateACStyle.Hide()
        panelTemplateBStyle.Hide()
        panelTemplateDStyle.Hide()
        panelTemplateInv.Hide()
    End Sub
    ''' <summary>
    ''' Moves each panel's top-left corner to 220, 82 within its parent. Stacking them there lets
    ''' the form size chosen per template in StartUpdateStyle frame whichever panel is showing.
    ''' </summary>
    Private Sub adjustPanels()
        Dim _x As Short = 220
        Dim _y As Short = 82
        panelTemplateACStyle.Left = _x : panelTemplateACStyle.Top = _y
        panelTemplateBStyle.Left = _x : panelTemplateBStyle.Top = _y
        panelTemplateDStyle.Left = _x : panelTemplateDStyle.Top = _y
        panelTemplateInv.Left = _x : panelTemplateInv.Top = _y
    End Sub
    ''' <summary>
    ''' Each value picks both a layout panel and one of DialogReportsCustomization's five editors.
    ''' TemplateA and TemplateC share panelTemplateACStyle, and TemplateInv is the invoice.
    ''' </summary>
    Public Enum Template
        TemplateA = 0
        TemplateB = 1
        TemplateC = 2
        TemplateD = 3
        TemplateInv = 4
    End Enum

    ''' <summary>
    ''' Entry point for the dialog, with steps in a fixed order: layout, then copying the saved
    ''' style into ReportEditor, then loading the pickers from ReportEditor, and last ShowDialog.
    ''' ShowDialog blocks, so the caller gets control back only after OK, Cancel or closing has
    ''' disposed the form.
    ''' </summary>
    Public Sub StartUpdateStyle(ByVal ReportTemplate As Template)
        HideAll()
        adjustPanels()
        ' Each case sizes the form for its panel and shows that panel. A value outside the enum
        ' matches no case, which leaves every panel hidden and the form size unchanged.
        Select Case ReportTemplate
            Case Template.TemplateA
                Me.Width = 454 : Me.Height = 458
                panelTemplateACStyle.Visible = True
            Case Template.TemplateB
                Me.Width = 454 : Me.Height = 516
                panelTemplateBStyle.Visible = True
            Case Template.TemplateC
                ' TemplateC reuses the A panel and the A size, so the A pickers edit C's style as
                ' well.
                Me.Width = 454 : Me.Height = 458
                panelTemplateACStyle.Visible = True
            Case Template.TemplateD
                Me.Width = 466 : Me.Height = 586
                panelTemplateDStyle.Visible = True
            Case Template.TemplateInv
                Me.Width = 451 : Me.Height = 576
                panelTemplateInv.Visible = True
        End Select

        ' Stored before ShowDialog because OK_Button_Click can only run while the dialog is open,
        ' and it needs this value.
        _template = ReportTemplate
        Me.ReportEditor.ReportTemplate = ReportTemplate
        ' Must run before setPickersColor. The pickers take their starting colours from
        ' ReportEditor, so loading them first would show the preview's previous values instead of
        ' the saved style.
        setEditorStyle(ReportTemplate)
        setPickersColor()
        Me.ShowDialog()
    End Sub
    ''' <summary>
    ''' Copies the saved style for the template into ReportEditor, one property at a time, from the
    ''' matching editor on DialogReportsCustomization: TemplateA takes ReportStyleEditor1, and so on
    ''' up to TemplateInv, which takes ReportStyleEditor5.
    ''' </summary>
    Private Sub setEditorStyle(ByVal ReportTemplate As Template)
        Dim _editor As ReportStyleEditor

        Select Case ReportTemplate
            Case Template.TemplateA
                _editor = DialogReportsCustomization.ReportStyleEditor1
            Case Template.TemplateB
                _editor = DialogReportsCustomization.ReportStyleEditor2
            Case Template.TemplateC
                _editor = DialogReportsCustomization.ReportStyleEditor3
            Case Template.TemplateD
                _editor = DialogReportsCustomization.ReportStyleEditor4
            Case Template.TemplateInv
                _editor = DialogReportsCustomization.ReportStyleEditor5
            ' Any other value falls back to the first editor, so the copy loop always has a
            ' source, even though StartUpdateStyle shows no panel for such a value.
            Case Else
                _editor = DialogReportsCustomization.ReportStyleEditor1
        End Select

        ' Walks the names in ReportStyleProperties. For each name it reads the value from the
        ' source editor with getProperty and writes it to ReportEditor with setProperty. An empty
        ' list copies nothing and leaves ReportEditor unchanged.
        For i As Integer = 0 To ReportStyleProperties.Length - 1
            setProperty(Me.ReportEditor, ReportStyleProperties(i), getProperty(_editor, ReportStyleProperties(i)))
            ' Lets pending window messages be processed after each property, so the UI keeps
            ' responding during a long copy. It also means other queued events can run partway
            ' through the copy.
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Loads every picker group and the footer box from ReportEditor, not just the visible panel,
    ''' so whichever panel is showing starts from the saved style. Pickers on hidden panels are set
    ''' too, but the user cannot reach them.
    ''' </summary>
    Private Sub setPickersColor()
        ColorPickerA_DateTextColor.SelectedColor = ReportEditor.PrintDateTextColor
        ColorPickerA_FooterBorderColor.SelectedColor = ReportEditor.FooterBorderColor
        ColorPickerA_FooterBoxColor.SelectedColor = ReportEditor.FooterColor
        ColorPickerA_HeaderBoxColor.SelectedColor = ReportEditor.boxHeaderColor
        ColorPickerA_LinesColor.SelectedColor = ReportEditor.LinesColor
        ColorPickerA_TableColor.SelectedColor = ReportEditor.boxDataColor
        ColorPickerA_TitleTextColor.SelectedColor = ReportEditor.TitleTextColor

        ' Worked example: if the saved boxHeaderColor is red, the A, B and D header pickers all
        ' start as red. Changing the visible one writes back to that single shared property.
        ColorPickerB_DateTextColor.SelectedColor = ReportEditor.PrintDateTextColor
        ColorPickerB_DetailsBoxBorderColor.SelectedColor = ReportEditor.boxDetailsBorderColor
        ColorPickerB_DetailsBoxColor.SelectedColor = ReportEditor.boxDetailsColor
        ColorPickerB_FooterBorderColor.SelectedColor = ReportEditor.FooterBorderColor
        ColorPickerB_FooterBoxColor.SelectedColor = ReportEditor.FooterColor
        ColorPickerB_HeaderBoxColor.SelectedColor = ReportEditor.boxHeaderColor
        ColorPickerB_LinesColor.SelectedColor = ReportEditor.LinesColor
        ColorPickerB_TableColor.SelectedColor = ReportEditor.boxDataColor
        ColorPickerB_TitleTextColor.SelectedColor = ReportEditor.TitleTextColor

        ColorPickerD_DateTextColor.SelectedColor = ReportEditor.PrintDateTextColor
        ColorPickerD_DetailsBoxBorderColor.SelectedColor = ReportEditor.boxDetailsBorderColor
        ColorPickerD_DetailsBoxColor.SelectedColor = ReportEditor.boxDetailsColor
        ColorPickerD_FooterBorderColor.SelectedColor = ReportEditor.FooterBorderColor
        ColorPickerD_FooterBoxColor.SelectedColor = ReportEditor.FooterColor
        ColorPickerD_HeaderBoxColor.SelectedColor = ReportEditor.boxHeaderColor
        ColorPickerD_LinesColor.SelectedColor = ReportEditor.LinesColor
        ColorPickerD_SummaryBoxBorderColor.SelectedColor = ReportEditor.SummaryBoxBorderColor
        ColorPickerD_SummaryBoxColor.SelectedColor = ReportEditor.SummaryBoxColor
        ColorPickerD_TableColor.SelectedColor = ReportEditor.boxDataColor
        ColorPickerD_TitleTextColor.SelectedColor = ReportEditor.TitleTextColor

        ' The invoice picker names differ from the properties they load: InvoiceDetails loads
        ' InvCompanyInfoColor, and BillingShipping loads the boxDetails properties.
        ColorPickerInv_CompanyNameColor.SelectedColor = ReportEditor.InvCompanyNameTextColor
        ColorPickerInv_InvoiceTextColor.SelectedColor = ReportEditor.InvTextColor
        ColorPickerInv_InvoiceDetailsColor.SelectedColor = ReportEditor.InvCompanyInfoColor
        ColorPickerInv_BillingShippingBoxColor.SelectedColor = ReportEditor.boxDetailsColor
        ColorPickerInv_BillingShippingBorderColor.SelectedColor = ReportEditor.boxDetailsBorderColor
        ColorPickerInv_TableColor.SelectedColor = ReportEditor.boxDataColor
        ColorPickerInv_LinesColor.SelectedColor = ReportEditor.LinesColor
        ColorPickerInv_NotesTextColor.SelectedColor = ReportEditor.InvNotesTextColor
        ColorPickerInv_PaymentMethodTextColor.SelectedColor = ReportEditor.InvPaymentMethodTextColor
        ColorPickerInv_FooterTextColor.SelectedColor = ReportEditor.InvFooterTextColor
        ' Any TextChanged event this raises only writes the same text back into
        ' ReportEditor.InvFooterText.
        txtInvFooter.Text = ReportEditor.InvFooterText
    End Sub
    Private Sub ColorPicker_HeaderBoxColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_HeaderBoxColor.SelectedColorChanged
        ' The A-panel handlers, used for both TemplateA and TemplateC, each copy the picker's new
        ' colour into the matching ReportEditor property, so the preview follows every pick.
        ReportEditor.boxHeaderColor = ColorPickerA_HeaderBoxColor.SelectedColor
    End Sub
    Private Sub ColorPicker_TitleTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_TitleTextColor.SelectedColorChanged
        ReportEditor.TitleTextColor = ColorPickerA_TitleTextColor.SelectedColor
    End Sub
    Private Sub ColorPicker_DateTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_DateTextColor.SelectedColorChanged
        ReportEditor.PrintDateTextColor = ColorPickerA_DateTextColor.SelectedColor
    End Sub
    Private Sub ColorPicker_TableColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_TableColor.SelectedColorChanged
        ReportEditor.boxDataColor = ColorPickerA_TableColor.SelectedColor
    End Sub
    Private Sub ColorPicker_LinesColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_LinesColor.SelectedColorChanged
        ReportEditor.LinesColor = ColorPickerA_LinesColor.SelectedColor
    End Sub
    Private Sub ColorPicker_FooterBoxColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_FooterBoxColor.SelectedColorChanged
        ReportEditor.FooterColor = ColorPickerA_FooterBoxColor.SelectedColor
    End Sub
    Private Sub ColorPicker_FooterBorderColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerA_FooterBorderColor.SelectedColorChanged
        ReportEditor.FooterBorderColor = ColorPickerA_FooterBorderColor.SelectedColor
    End Sub

    Private Sub ColorPickerD_SummaryBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_SummaryBoxColor.SelectedColorChanged
        ' The summary box colours exist only on the D panel; no other picker sets SummaryBoxColor
        ' or SummaryBoxBorderColor.
        ReportEditor.SummaryBoxColor = ColorPickerD_SummaryBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_SummaryBoxBorderColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_SummaryBoxBorderColor.SelectedColorChanged
        ReportEditor.SummaryBoxBorderColor = ColorPickerD_SummaryBoxBorderColor.SelectedColor
    End Sub

    'Style B
    Private Sub ColorPickerB_HeaderBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_HeaderBoxColor.SelectedColorChanged
        ' The B and D handlers come in pairs that write the same editor property. Only the visible
        ' panel's picker can be used, so the two never compete.
        ReportEditor.boxHeaderColor = ColorPickerB_HeaderBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_HeaderBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_HeaderBoxColor.SelectedColorChanged
        ReportEditor.boxHeaderColor = ColorPickerD_HeaderBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_TitleTextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_TitleTextColor.SelectedColorChanged
        ReportEditor.TitleTextColor = ColorPickerB_TitleTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_TitleTextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_TitleTextColor.SelectedColorChanged
        ReportEditor.TitleTextColor = ColorPickerD_TitleTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_DateTextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_DateTextColor.SelectedColorChanged
        ReportEditor.PrintDateTextColor = ColorPickerB_DateTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_DateTextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_DateTextColor.SelectedColorChanged
        ReportEditor.PrintDateTextColor = ColorPickerD_DateTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_DetailsBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_DetailsBoxColor.SelectedColorChanged
        ' The details box colour is shared with the invoice's billing/shipping box picker; all
        ' three write boxDetailsColor.
        ReportEditor.boxDetailsColor = ColorPickerB_DetailsBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_DetailsBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_DetailsBoxColor.SelectedColorChanged
        ReportEditor.boxDetailsColor = ColorPickerD_DetailsBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_DetailsBoxBorderColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_DetailsBoxBorderColor.SelectedColorChanged
        ReportEditor.boxDetailsBorderColor = ColorPickerB_DetailsBoxBorderColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_DetailsBoxBorderColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_DetailsBoxBorderColor.SelectedColorChanged
        ReportEditor.boxDetailsBorderColor = ColorPickerD_DetailsBoxBorderColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_TableColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_TableColor.SelectedColorChanged
         ' The table colour goes to boxDataColor, the same property the A, D and invoice table
         ' pickers set.
         ReportEditor.boxDataColor = ColorPickerB_TableColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_TableColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_TableColor.SelectedColorChanged
        ReportEditor.boxDataColor = ColorPickerD_TableColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_LinesColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_LinesColor.SelectedColorChanged
         ReportEditor.LinesColor = ColorPickerB_LinesColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_LinesColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_LinesColor.SelectedColorChanged
        ReportEditor.LinesColor = ColorPickerD_LinesColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_FooterBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_FooterBoxColor.SelectedColorChanged
        ReportEditor.FooterColor = ColorPickerB_FooterBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_FooterBoxColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_FooterBoxColor.SelectedColorChanged
        ReportEditor.FooterColor = ColorPickerD_FooterBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerB_FooterBorderColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerB_FooterBorderColor.SelectedColorChanged
        ReportEditor.FooterBorderColor = ColorPickerB_FooterBorderColor.SelectedColor
    End Sub
    Private Sub ColorPickerD_FooterBorderColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerD_FooterBorderColor.SelectedColorChanged
        ReportEditor.FooterBorderColor = ColorPickerD_FooterBorderColor.SelectedColor
    End Sub

    'Invoice
    Private Sub txtInvFooter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvFooter.TextChanged
        ' Runs on every keystroke, keeping the preview's footer text in step with the box. An
        ' emptied box sets InvFooterText to an empty string.
        ReportEditor.InvFooterText = txtInvFooter.Text
    End Sub
    Private Sub ColorPickerInv_CompanyNameColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_CompanyNameColor.SelectedColorChanged
        ReportEditor.InvCompanyNameTextColor = ColorPickerInv_CompanyNameColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_InvoiceTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_InvoiceTextColor.SelectedColorChanged
        ReportEditor.InvTextColor = ColorPickerInv_InvoiceTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_InvoiceDetailsColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_InvoiceDetailsColor.SelectedColorChanged
        ' The InvoiceDetails picker drives InvCompanyInfoColor, matching how setPickersColor loads
        ' it.
        ReportEditor.InvCompanyInfoColor = ColorPickerInv_InvoiceDetailsColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_BillingShippingBoxColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_BillingShippingBoxColor.SelectedColorChanged
        ' The billing/shipping box reuses the boxDetails properties that the B and D layouts use
        ' for their details box.
        ReportEditor.boxDetailsColor = ColorPickerInv_BillingShippingBoxColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_BillingShippingBorderColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_BillingShippingBorderColor.SelectedColorChanged
        ReportEditor.boxDetailsBorderColor = ColorPickerInv_BillingShippingBorderColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_TableColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_TableColor.SelectedColorChanged
        ' The invoice table and lines pickers share boxDataColor and LinesColor with the list
        ' layouts.
        ReportEditor.boxDataColor = ColorPickerInv_TableColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_LinesColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_LinesColor.SelectedColorChanged
        ReportEditor.LinesColor = ColorPickerInv_LinesColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_NotesTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_NotesTextColor.SelectedColorChanged
      ReportEditor.InvNotesTextColor = ColorPickerInv_NotesTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_PaymentMethodTextColor_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorPickerInv_PaymentMethodTextColor.SelectedColorChanged
        ReportEditor.InvPaymentMethodTextColor = ColorPickerInv_PaymentMethodTextColor.SelectedColor
    End Sub
    Private Sub ColorPickerInv_FooterTextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerInv_FooterTextColor.SelectedColorChanged
        ReportEditor.InvFooterTextColor = ColorPickerInv_FooterTextColor.SelectedColor
        ' Also recolours the text box itself, so the footer text being typed appears in the chosen
        ' footer colour.
        txtInvFooter.ForeColor = ColorPickerInv_FooterTextColor.SelectedColor
    End Sub
End Class
