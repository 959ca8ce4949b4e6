Public Class DialogInvEditItem
    ''' <summary>
    ''' Chooses which list the dialog edits: 0 means FrmSalesInvoice.ListItems, and any other value
    ''' means DialogNewItemGroup.ListItems. It is set only by EditListedItem before ShowDialog, and
    ''' Load, CalcItemTotal and btnOK_Click all branch on it.
    ''' </summary>
    Dim FormId As Int32

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disposing ends the modal dialog and leaves the source row untouched.
        Me.Dispose()
    End Sub

    Private Sub DialogInvEditItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close path also disposes the form, so an instance cannot be shown a second time.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' A row must be selected in the chosen list, or SelectedItems(0) throws. The columns differ by
    ''' list: the invoice list uses quantity 0, name 1, tax 3 and price 4, while the group list uses
    ''' quantity 0, name 1, tax 2 and price 3.
    ''' </summary>
    Private Sub DialogInvEditItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If FormId = 0 Then
            LblItemName.Text = "Item Name: " & FrmSalesInvoice.ListItems.SelectedItems(0).SubItems(1).Text
            ' The quantity text is converted implicitly to the integer input, so non-numeric text
            ' throws.
            InputQty.Value = FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(0).Text
            txtPrice.Value = GetCurrencyValue(FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(4).Text)
            LblTaxRate.Text = FrmSalesInvoice.ListItems.Items(FrmSalesInvoice.ListItems.SelectedItems(0).Index).SubItems(3).Text
        Else
            LblItemName.Text = "Item Name: " & DialogNewItemGroup.ListItems.SelectedItems(0).SubItems(1).Text
            InputQty.Value = DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(0).Text
            txtPrice.Value = GetCurrencyValue(DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(3).Text)
            LblTaxRate.Text = DialogNewItemGroup.ListItems.Items(DialogNewItemGroup.ListItems.SelectedItems(0).Index).SubItems(2).Text
        End If

        ' This recomputes the total once every field has been filled.
        CalcItemTotal()
    End Sub
    Private Sub CalcItemTotal()
        Dim idx As Int32
        Dim ItemName As String
        Dim PriceTax As Double
        If FormId = 0 Then
            idx = FrmSalesInvoice.ListItems.SelectedItems(0).Index
            ItemName = FrmSalesInvoice.ListItems.Items(idx).SubItems(1).Text
        Else
            idx = DialogNewItemGroup.ListItems.SelectedItems(0).Index
            ItemName = DialogNewItemGroup.ListItems.Items(idx).SubItems(1).Text
        End If


        ' The tax used here is looked up by item name, not read from LblTaxRate, so the total
        ' follows the stored tax.
        Dim TaxPercentage As String = GetItemTaxPercentage(ItemName)

        ' If PercentValue yields 14 for a price of 100, PriceTax is 14, and a quantity of 3 gives
        ' a total of (100 + 14) * 3 = 342.
        PriceTax = (txtPrice.Value * PercentValue(TaxPercentage)) / 100
        ' Calculate price of single item added Tax
        Dim ItemTotal As Double = (txtPrice.Value + PriceTax) * InputQty.Value
        LblTotal.Text = ConvertToCurrency(ItemTotal)
    End Sub

    ''' <summary>
    ''' Price edits update the total only when the field loses focus, not on every keystroke.
    ''' </summary>
    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim idx As Int32
        Dim ItemName As String
        If FormId = 0 Then
            idx = FrmSalesInvoice.ListItems.SelectedItems(0).Index
            ItemName = FrmSalesInvoice.ListItems.Items(idx).SubItems(1).Text
        Else
            idx = DialogNewItemGroup.ListItems.SelectedItems(0).Index
            ItemName = DialogNewItemGroup.ListItems.Items(idx).SubItems(1).Text
        End If

        ' GET THE ITEM'S ID
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & ItemName.Replace("'", "''") & "'", "items")
        ' The item's id is read from the "items" result set and used as the key for the stock
        ' check.
        Dim ItemID As Single = RecordData("id", "items")

        If FormId = 0 Then
            ' Only invoice lines are checked against stock. When the check fails, the handler
            ' exits with the dialog still open and the row unchanged.
            If FrmSalesInvoice.IsAvailable(ItemID, InputQty.Value) = False Then Exit Sub
            FrmSalesInvoice.ListItems.Items(idx).SubItems(0).Text = InputQty.Value
        Else
            DialogNewItemGroup.ListItems.Items(idx).SubItems(0).Text = InputQty.Value
        End If

        ' GET TAX RATE
        Dim TaxID As String
        Dim TaxName As String
        Dim TaxRate As String = 0
        ' TaxID comes from the same items row. A value of 0 means no tax.
        TaxID = RecordData("TaxID", "items")
        If TaxID = 0 Then
            If FormId = 0 Then
                FrmSalesInvoice.ListItems.Items(idx).SubItems(3).Text = "None (0%)"
            Else
                DialogNewItemGroup.ListItems.Items(idx).SubItems(2).Text = "None (0%)"
            End If
            TaxRate = 0
        Else
            ' The taxes query uses the separate 3-suffixed result set, so the items record stays
            ' readable. If no tax row is found, the label shows "None (0%)" and TaxRate stays 0.
            SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
            If RecordCount3("taxes") < 1 Then
                If FormId = 0 Then
                    FrmSalesInvoice.ListItems.Items(idx).SubItems(3).Text = "None (0%)"
                Else
                    DialogNewItemGroup.ListItems.Items(idx).SubItems(2).Text = "None (0%)"
                End If

            Else
                TaxName = RecordData3("TaxName", "taxes")
                TaxRate = RecordData3("Percentage", "taxes")
                If FormId = 0 Then
                    ' The label shows the tax name with the stored Percentage value in brackets.
                    FrmSalesInvoice.ListItems.Items(idx).SubItems(3).Text = TaxName & " (" & TaxRate & ")"
                Else
                    DialogNewItemGroup.ListItems.Items(idx).SubItems(2).Text = TaxName & " (" & TaxRate & ")"
                End If

            End If
        End If

        ' Calculate
        Dim Price As Double = txtPrice.Value
        Dim PriceTax As Double = (Price * PercentValue(TaxRate)) / 100
        Dim PriceBoth As Double
        If FormId = 0 Then
            ' The quantity is read back from the cell just written, which holds InputQty.Value.
            PriceBoth = (Price + PriceTax) * FrmSalesInvoice.ListItems.Items(idx).SubItems(0).Text
        Else
            PriceBoth = (Price + PriceTax) * DialogNewItemGroup.ListItems.Items(idx).SubItems(0).Text
        End If

        If FormId = 0 Then
            FrmSalesInvoice.ListItems.Items(idx).SubItems(4).Text = ConvertToCurrency(Price)
            FrmSalesInvoice.ListItems.Items(idx).SubItems(5).Text = ConvertToCurrency(PriceBoth)
            ' Invoice edits refresh both the invoice total and the grand total. Group edits
            ' refresh only CalculateTotal.
            FrmSalesInvoice.CalculateTotal()
            FrmSalesInvoice.CalculateGrandTotal()
        Else
            DialogNewItemGroup.ListItems.Items(idx).SubItems(3).Text = ConvertToCurrency(Price)
            DialogNewItemGroup.ListItems.Items(idx).SubItems(4).Text = ConvertToCurrency(PriceBoth)
            DialogNewItemGroup.CalculateTotal()
        End If

        Me.Dispose()
    End Sub

    Private Sub InputQty_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.ValueChanged
        CalcItemTotal()
    End Sub

    ''' <summary>
    ''' This is the entry point for the dialog. Id is stored in FormId before the form loads, and
    ''' ShowDialog blocks until the dialog is disposed.
    ''' </summary>
    Public Sub EditListedItem(ByVal Id As Int32)
        If Id = 1 Then
            LblTitle.Text = "Update Item"
        End If
        FormId = Id
        Me.ShowDialog()
    End Sub
End Class
