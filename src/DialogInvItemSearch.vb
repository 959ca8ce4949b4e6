''' <summary>
''' Modal item picker: the caller opens it through FindItem, which records whether the chosen item
''' goes to the sales invoice (id 0) or to the item group dialog (any other id). The user filters by
''' category, sub-category, name, description and barcode, and btnSearch builds a SQL condition from
''' those fields and binds the result table to GridResult. UpdateGridHeader then rewrites the price
''' and tax cells into display text. CalcItemTotal looks up the selected item's tax and shows price
''' plus tax times quantity; it runs again after a search, a row click, or leaving the quantity or
''' price box. Focus handlers switch AcceptButton so Enter searches from the filter fields and adds
''' from the quantity and price fields.
''' </summary>
Public Class DialogInvItemSearch
    ''' <summary>
    ''' Zero sends the chosen item to FrmSalesInvoice; any other value sends it to
    ''' DialogNewItemGroup.
    ''' </summary>
    Private FormId As Integer

    Private Sub DialogInvItemSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub DialogInvItemSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillCategories()
        
        LblTotal.Text = ConvertToCurrency(0)
    End Sub

    Private Sub FillCategories()
        ' The count checks fill each combo only once, with the "All" entry at index 0 so that any
        ' index above 0 means a real choice.
        If ComboCategory.Items.Count < 1 Then
            ComboCategory.Items.Add("All Categories")
            ComboCategory.SelectedIndex = 0
            FillList_Category(ComboCategory, False, False)
        End If
        
        If ComboSubCategory.Items.Count < 1 Then
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub ComboCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.LostFocus
        AcceptButton = Nothing
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        ' Either way the sub-category list is rebuilt, so a sub-category from the previous
        ' category can't stay selected.
        If ComboCategory.SelectedIndex > 0 Then
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            FillList_SubCategory(ComboSubCategory, ComboCategory.Text, False, False)
            ComboSubCategory.SelectedIndex = 0
        Else
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim WhereQuery As String
        
        If ComboCategory.SelectedIndex > 0 Then
            ' Category and sub-category names are turned into ids here, and a sub-category filter
            ' is added only when a category is also chosen.
            WhereQuery = " AND CategoryID = '" & CategoryNameToID(ComboCategory.Text) & "'"
            If ComboSubCategory.SelectedIndex > 0 Then
                WhereQuery = WhereQuery & " AND SubCategoryID = '" & SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text) & "'"
            End If
        Else
            WhereQuery = Nothing
        End If

        Dim DescriptionQuery As String
        If Len(txtDescription.Text) > 0 Then
            DescriptionQuery = "' AND Description LIKE '%" & txtDescription.Text.Replace("'", "''") & "%"
        Else
            DescriptionQuery = Nothing
        End If
        
        If Len(txtBarcode.Text.Trim) > 0 Then
            ' AND binds tighter than OR, so a barcode match is returned even if it fails the name,
            ' description or category filters.
            WhereQuery = WhereQuery & " OR Barcode = '" & txtBarcode.Text.Trim.Replace("'", "''") & "'"
        End If

        ' The name matches any item name that holds it. A barcode typed with no name is searched
        ' alone, since an empty name would match every item.
        Dim NameQuery As String = "ItemName LIKE '%" & txtItemName.Text.Trim.Replace("'", "''") & "%"
        ' Example with no name and barcode "123": the query becomes ItemName = '' OR Barcode =
        ' '123'.
        If Len(txtItemName.Text.Trim) = 0 And Len(txtBarcode.Text.Trim) > 0 Then NameQuery = "ItemName = '"

        Call SQLQuery3("SELECT id,ItemName,Barcode,SalesPrice,TaxID FROM items WHERE " & NameQuery & DescriptionQuery & "'" & WhereQuery, "items")

        If RecordCount3("items") > 0 Then
            ' Clearing first lets the grid build fresh columns from the new table before
            ' UpdateGridHeader relabels them.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS3.Tables("items")

            UpdateGridHeader()
            SetFoundResult(RecordCount3("items"))

            ' Cell 3 holds currency text after UpdateGridHeader, so it is parsed back to a number.
            ' Before any click, the first row's price is shown.
            txtPrice.Value = GetCurrencyValue(GridResult.Rows(0).Cells(3).Value.ToString)
            CalcItemTotal()

            btnAdd.Enabled = True
            AcceptButton = btnAdd
        Else
            btnAdd.Enabled = False
            ' Unbinding leaves no columns, so UpdateGridHeader adds five empty ones and the grid
            ' keeps its headers.
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            txtPrice.Value = 0

            SetFoundResult(0)
            CalcItemTotal()
            AcceptButton = btnSearch
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If
    End Sub

    Private Sub SetFoundResult(ByVal NewVal As Double)
        LblResultCount.Text = "Found Items: <font color='black'><b>" & NewVal & "</b></font>"
    End Sub

    Public Sub UpdateGridHeader()
        ' Columns 0 to 4 must exist for the header and width settings, whether the grid is bound
        ' or empty.
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")
            GridResult.Columns.Add("colTaxRate", "")
        End If
        
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "Item Name"
        GridResult.Columns(2).HeaderText = "Barcode"
        GridResult.Columns(3).HeaderText = "Sales Price"
        GridResult.Columns(4).HeaderText = "Tax Rate"
        
        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 220
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 120
        
        If GridResult.Rows.Count > 0 Then
            For i As Integer = 0 To GridResult.Rows.Count - 1
                ' Values are rewritten in place: the price becomes currency text and the tax id
                ' becomes a tax name, so later reads must parse or show them as text.
                GridResult.Rows(i).Cells(3).Value = ConvertToCurrency(GridResult.Rows(i).Cells(3).Value)
                GridResult.Rows(i).Cells(4).Value = TaxIDToName(GridResult.Rows(i).Cells(4).Value)
                ' Yields to the message loop on each row so the form keeps repainting while a
                ' large result converts.
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub GridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellClick
        ' Reads the first selected row rather than the clicked cell. CalcItemTotal then overwrites
        ' the tax label from its own database lookup.
        txtPrice.Value = GetCurrencyValue(GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(3).Value.ToString)
        LblTaxRate.Text = GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(4).Value.ToString
        CalcItemTotal()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Column 0 is the item id from the query's first field.
        Dim ItemId As Single = Me.GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
        
        If FormId = 0 Then
            Dim Result As Boolean
            Result = FrmSalesInvoice.AddItem(ItemId, InputQty.Value, CDbl(txtPrice.Value))

            ' A False result keeps the dialog open so the user can change the quantity or pick
            ' another item.
            If Result = False Then
                Exit Sub
            End If
        Else
            DialogNewItemGroup.AddItem(ItemId, InputQty.Value, CDbl(txtPrice.Value))
        End If
        ' The dialog closes only after the item has been passed on.
        Dispose()
    End Sub

    Private Sub InputQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.GotFocus
        AcceptButton = btnAdd
    End Sub

    Private Sub InputQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        CalcItemTotal()
    End Sub

    Private Sub CalcItemTotal()
        ' Needs a selected row, which the grid gives only when it has rows.
        If GridResult.Rows.Count > 0 Then
            Dim ItemId As Single = Me.GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
            SQLQuery("SELECT * FROM items WHERE id = " & ItemId, "items")

            Dim TaxRate As String = 0
            Dim TaxID As Single = RecordData("TaxID", "items")
            
            ' A tax id of 0 means the item has no tax. An id with no row in taxes is shown the
            ' same way and keeps a rate of 0.
            If TaxID = 0 Then
                LblTaxRate.Text = "None (0%)"
                TaxRate = 0
            Else
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                If RecordCount3("taxes") < 1 Then
                    LblTaxRate.Text = "None (0%)"
                Else
                    Dim TaxName As String = RecordData3("TaxName", "taxes")
                    TaxRate = RecordData3("Percentage", "taxes")
                    LblTaxRate.Text = TaxName & " (" & TaxRate & ")"
                End If
            End If

            Dim ItemIDMain As Single = Me.GridResult.Rows(Me.GridResult.SelectedRows(0).Index).Cells(0).Value
            ' Example: if the price is 10 and PercentValue yields 15, the tax is 1.5 and a
            ' quantity of 2 gives a total of 23.
            Dim ItemTaxRate As Double = (txtPrice.Value * PercentValue(TaxRate)) / 100
            Dim Total As Double = (txtPrice.Value + ItemTaxRate) * InputQty.Value

            LblTotal.Text = ConvertToCurrency(Total)
        End If
    End Sub

    Public Sub FindItem(ByVal Id As Integer)
        ' FormId must be set before ShowDialog, because btnAdd reads it while the dialog is open.
        FormId = Id
        ShowDialog()
    End Sub

    Private Sub ComboSubCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSubCategory.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub ComboSubCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSubCategory.LostFocus
        ' Unlike the text boxes, the combo boxes drop the accept button whenever they lose focus.
        AcceptButton = Nothing
    End Sub

    ' Under Mono, Enter first makes the accept button the active control, so the box loses the focus
    ' before the button is pressed: the accept button stays while the focus goes to it.
    Private Sub txtItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtItemName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.LostFocus
        ' The same check is used for the description and barcode boxes below.
        If ActiveControl IsNot btnSearch Then AcceptButton = Nothing
    End Sub

    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        If ActiveControl IsNot btnSearch Then AcceptButton = Nothing
    End Sub

    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        AcceptButton = btnSearch
    End Sub

    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        If ActiveControl IsNot btnSearch Then AcceptButton = Nothing
    End Sub

    Private Sub txtPrice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.GotFocus
        ' Enter in the price box adds the item, as it does in the quantity box.
        AcceptButton = btnAdd
    End Sub
End Class
