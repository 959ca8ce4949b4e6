Imports DevComponents.DotNetBar.Controls
Imports QualeTix.CurrencyText
Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    Private Sub loadMe()
        ' A failing step is skipped and the remaining steps still run, so defaults can be left
        ' partly filled.
        On Error Resume Next


        If EditMode = False Then
            txtInvNumber.Text = GetDBVar("NextSalesInvNum", 1)

            ' The warehouse list is filled only while it is empty. When ToolNewInv calls this
            ' again, the list and its selection are kept.
            If ComboWarehouse.Items.Count < 1 Then
                ComboLocation.Items.Clear()
                Dim DefLoc As String
                Dim DefWH As String
                FillList_Warehouse(ComboWarehouse, True, True)
                ' The first warehouse is chosen as a fallback. The stored default replaces it only
                ' if that name is in the list.
                If ComboWarehouse.Items.Count > 0 Then
                    ComboWarehouse.SelectedIndex = 0
                End If
                DefWH = GetDBVar("defaultWarehouse", Nothing)
                DefLoc = GetDBVar("defaultLocation", Nothing)

                If DefWH IsNot Nothing Then
                    If ComboWarehouse.Items.IndexOf(DefWH) >= 0 Then
                        ComboWarehouse.SelectedIndex = ComboWarehouse.Items.IndexOf(DefWH)
                    End If

                    ' The stored default location is only looked at when a default warehouse is
                    ' stored. It is selected only if it is already in the location list.
                    If DefLoc IsNot Nothing Then
                        If ComboLocation.Items.IndexOf(DefLoc) >= 0 Then
                            ComboLocation.SelectedIndex = ComboLocation.Items.IndexOf(DefLoc)
                        End If
                    End If
                End If
            End If

            FillPaymentMethod()
            ' The date is set to today only when the field is empty, so a date that was already
            ' entered is kept.
            If InputInvDate.IsEmpty Then
                InputInvDate.Value = Now.Date
            End If

            ' Setting LblTotal raises LblTotal_TextChanged, which formats the value and
            ' recalculates the grand total.
            LblTotal.Text = 0
            LblSecTax.Text = 0


            LblGrandTotal.Text = 0
            LblOwning.Text = 0
            txtShipping.Value = 0
            txtPaid.Value = 0
        End If

        If GetSetting("EnableSecTax") = 1 And GetSetting("ApplySecTax") = 1 Then
            SecTaxPercentage = PercentValue(GetSetting("SecTaxPercentage"))
        End If
    End Sub

    Private Sub loadAttachments(ByVal InvID As Single)
        Attachments.Clear()
        ' DocType 1 limits the query to attachments stored for this kind of document.
        SQLQuery2("SELECT * FROM attachments WHERE DocID = " & InvID & " AND DocType = 1", "attachments")
        Dim count As Integer
        If RecordCount2("attachments") > 0 Then
            Dim x As Attachment = New Attachment
            count = DS2.Tables("attachments").Rows.Count

            For i As Integer = 0 To count - 1
                ' Each row's name and its contents, cast to a byte array, become one Attachment.
                x = New Attachment(DS2.Tables("attachments").Rows(i)("name").ToString, CType(DS2.Tables("attachments").Rows(i)("contents"), Byte()))
                Attachments.Add(x)
                Application.DoEvents()
            Next

        End If

        ' With no rows, the button text shows a count of zero.
        If count > 0 Then
            ToolAttachments.Text = "Attachments (" & count & ")"
        Else
            ToolAttachments.Text = "Attachments (0)"
        End If
    End Sub


    Private Sub txtPaid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPaid.KeyDown
        ' Key value 13 is Enter. Owing is paid minus grand total, so paying 50 against 80 shows
        ' -30.
        If e.KeyValue = 13 Then
            LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))
            ListItems.Focus()
        End If
    End Sub

    Private Sub txtPaid_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaid.LostFocus
        LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))
    End Sub

    ''' <summary>
    ''' Every change to the total goes through here, so the grand total always follows the line sum.
    ''' </summary>
    Private Sub LblTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTotal.TextChanged
        LblTotal.Text = ConvertToCurrency(LblTotal.Text)
        CalculateGrandTotal()
    End Sub

    Private Sub txtShipping_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShipping.KeyDown
        If e.KeyValue = 13 Then

            CalculateGrandTotal()
            ListItems.Focus()

        End If
    End Sub

    Private Sub txtShipping_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShipping.LostFocus

        ' A change in shipping changes the grand total, so owing is recomputed after it.
        CalculateGrandTotal()
        LblOwning.Text = txtPaid.Value - Val(GetCurrencyValue(LblGrandTotal))
    End Sub

    ''' <summary>
    ''' Adds up sub-item 5 of every row. For example, rows of 10 and 15.50 give 25.5, and assigning
    ''' that to LblTotal starts the grand-total chain.
    ''' </summary>
    Public Sub CalculateTotal()
        Dim total As Double = 0
        For i As Integer = 0 To ListItems.Items.Count - 1
            total += GetCurrencyValue(ListItems.Items(i).SubItems(5).Text)
            Application.DoEvents()
        Next
        LblTotal.Text = total

    End Sub
    Public Sub CalculateGrandTotal()
        ' Example: a total of 200, a discount of "10%", a secondary tax of 5% and shipping of 20
        ' give a discount of 20, a tax of 10 and a grand total of 210.
        Dim Discount As Double = GetCurrencyValue(LblTotal.Text) * PercentValue(txtDiscount.Text) / 100
        Dim SecTax As Double = GetCurrencyValue(LblTotal.Text) * SecTaxPercentage / 100

        ' LblSecTax is written only when the tax is positive, so a zero tax leaves the label as it
        ' was.
        If Val(SecTax) > 0 Then
            LblSecTax.Text = SecTax
        End If

        Dim total As Double = GetCurrencyValue(LblTotal.Text) + txtShipping.Value + SecTax - (Discount)

        LblGrandTotal.Text = total
    End Sub

    Private Sub ToolNewInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolNewInv.Click
        If ListItems.Items.Count > 0 Then
            Dim msgRes As DialogResult = ShowMsg("All unsaved data will be lost." & vbCrLf & "Create new invoice?", "", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing, False)
            If msgRes <> Windows.Forms.DialogResult.OK Then Exit Sub
        End If

        Me.UseWaitCursor = True

        ' ClearData blanks the discount box too, so it is set to "0%" afterwards.
        ClearData(Me)
        txtDiscount.Text = "0%"
        ListItems.Items.Clear()

        EditInvID = Nothing
        EditInvNum = 0

        EditMode = False
        Me.Text = "New Sales Invoice"

        Me.Refresh()

        loadMe()
        ' loadMe does not refill a warehouse list that is already filled, so the selection is
        ' forced back to the first entry here.
        If ComboWarehouse.Items.Count > 0 Then
            ComboWarehouse.SelectedIndex = 0
        End If

        ActivatedEvent()

        Me.Focus()
        Me.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Recurses through every child control. Only the ignored control itself is skipped; its
    ''' children are still cleared.
    ''' </summary>
    Private Sub ClearData(ByVal ParentCtrl As Control, Optional ByVal ignoreControl As Control = Nothing)
        For Each ctrl As Control In ParentCtrl.Controls
            If ctrl IsNot ignoreControl Then
                If TypeOf ctrl Is TextBox Then
                    ctrl.Text = ""
                ElseIf TypeOf ctrl Is ComboBox Then
                    DirectCast(ctrl, ComboBox).SelectedIndex = -1
                ElseIf TypeOf ctrl Is ListBox Then
                    DirectCast(ctrl, ListBox).Items.Clear()
                End If
            End If
            ClearData(ctrl, ignoreControl)
        Next
    End Sub

    Private Sub ToolClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolClose.Click
        ' Only new invoices that have lines ask for confirmation. Invoices in edit mode close at
        ' once.
        If EditMode = False And ListItems.Items.Count > 0 Then
            Dim msgRes As DialogResult = ShowMsg("All unsaved data will be lost." & vbCrLf & "Are you sure?", "", MessageBoxIcon.Warning, MessageBoxButtons.OKCancel, "", False, Nothing, False)
            If msgRes <> Windows.Forms.DialogResult.OK Then Exit Sub
        End If

        Me.Dispose()
    End Sub

    Private Sub ToolSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSave.Click
        Me.UseWaitCursor = True
        SaveInvoice(True)
        Me.UseWaitCursor = False
    End Sub
End Class
