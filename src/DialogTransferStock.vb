''' <summary>
''' Searches the items table, shows the matches in GridResult and moves a quantity of the selected
''' item from one warehouse location to another. A search binds DS3's "items" table to the grid.
''' UpdateGridHeader then relabels the columns by position and formats prices, and CountQuantity
''' overwrites the first column with each item's stock total. Choosing a warehouse on either side
''' refills that side's location list. The transfer handler needs all four lists filled and a grid
''' row selected. AcceptButton follows focus, so Enter runs a search from the search fields and a
''' transfer from the grid or transfer fields.
''' </summary>
Public Class DialogTransferStock

    ''' <summary>
    ''' The dialog disposes itself whenever it closes, whether from the Close button or the window
    ''' frame.
    ''' </summary>
    Private Sub DialogTransferStock_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Only the warehouse lists are filled here; each location list stays empty until its warehouse
    ''' selection changes.
    ''' </summary>
    Private Sub DialogTransferStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill Warehouse Combo boxes
        ModFillFromDB.FillList_Warehouse(ComboFromWarehouse, True, True)
        ModFillFromDB.FillList_Warehouse(ComboToWarehouse, True, True)
    End Sub
    ''' <summary>
    ''' Builds one WHERE clause of OR'd equality tests, with single quotes doubled in every term;
    ''' only the item name is trimmed.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim strDescription As String
        If Len(txtDescription.Text) > 0 Then
            ' The description term closes the name literal early, so name "Pen" and description
            ' "Blue" give ItemName = 'Pen' OR Description = 'Blue' OR Barcode = '…'. With no
            ' description, Nothing concatenates as an empty string and the description term drops
            ' out.
            strDescription = "' OR Description = '" & txtDescription.Text.Replace("'", "''")
        Else
            strDescription = Nothing
        End If
        SQLQuery3("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE ItemName = '" & txtItemName.Text.Trim.Replace("'", "''") & strDescription & "' OR Barcode = '" & txtBarcode.Text.Replace("'", "''") & "'", "items")

        If RecordCount3("items") > 0 Then
            ' Clearing the columns lets the bound table supply its own columns. UpdateGridHeader
            ' then indexes them by position, which matches the SELECT order Qty, ItemName,
            ' Barcode, SalesPrice.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS3.Tables("items")
            UpdateGridHeader()
            CountQuantity()
            ''Enable Transfer Stock Button
            btnTransferStock.Enabled = True
            Me.AcceptButton = btnTransferStock
        Else
            btnTransferStock.Enabled = False
            ' After unbinding, UpdateGridHeader adds four placeholder columns if none are left, so
            ' the empty grid keeps its headings.
            GridResult.DataSource = Nothing
            UpdateGridHeader()
            Me.AcceptButton = btnSearch
            ModMain.ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        End If
    End Sub
    ''' <summary>
    ''' Replaces each row's Qty cell with ModMain.GetTotalInStock for the item name in cell 1,
    ''' processing window messages after each row.
    ''' </summary>
    Private Sub CountQuantity()
        If GridResult.Rows.Count > 0 Then
            For i As Double = 0 To GridResult.Rows.Count - 1
                GridResult.Rows(i).Cells(0).Value = ModMain.GetTotalInStock(GridResult.Rows(i).Cells(1).Value)
                Application.DoEvents()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Column 3 holds the raw SalesPrice from the query until the loop below converts it with
    ''' ModMain.ConvertToCurrency.
    ''' </summary>
    Private Sub UpdateGridHeader()
        Dim intRowCount As Integer
        ''Set Header
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colQty", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")
        End If
        GridResult.Columns(0).HeaderText = "Total In Stock"
        GridResult.Columns(1).HeaderText = "Item Name"
        GridResult.Columns(2).HeaderText = "Barcode"
        GridResult.Columns(3).HeaderText = "Sales Price"
        GridResult.Columns(0).Width = 100
        GridResult.Columns(1).Width = 220
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120
        If GridResult.Rows.Count > 0 Then
            For intRowCount = 0 To GridResult.Rows.Count - 1
                GridResult.Rows.Item(intRowCount).Cells(3).Value = ModMain.ConvertToCurrency(GridResult.Rows(intRowCount).Cells(3).Value)
                Application.DoEvents()
            Next
        End If
    End Sub
    ''' <summary>
    ''' While a search field has focus, Enter runs a search.
    ''' </summary>
    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        Me.AcceptButton = btnSearch
    End Sub
    Private Sub txtItemName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.GotFocus
        Me.AcceptButton = btnSearch
    End Sub
    Private Sub txtDescription_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.GotFocus
        Me.AcceptButton = btnSearch
    End Sub
    ''' <summary>
    ''' Clicking a result row, or focusing the source lists or the quantity, makes Enter run a
    ''' transfer.
    ''' </summary>
    Private Sub GridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellClick
        Me.AcceptButton = btnTransferStock
    End Sub
    Private Sub ComboFromWarehouse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFromWarehouse.GotFocus
        Me.AcceptButton = btnTransferStock
    End Sub
    Private Sub ComboFromLocation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboFromLocation.GotFocus
        Me.AcceptButton = btnTransferStock
    End Sub
    Private Sub InputQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.GotFocus
        Me.AcceptButton = btnTransferStock
    End Sub
    ''' <summary>
    ''' Location names are listed per warehouse, so each change of source warehouse refills the
    ''' source locations.
    ''' </summary>
    Private Sub ComboFromWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFromWarehouse.SelectedIndexChanged
        ModFillFromDB.FillList_Locations(ComboFromLocation, ComboFromWarehouse.Text, True)
    End Sub
    ''' <summary>
    ''' Checks the four lists in order: source warehouse, source location, destination warehouse,
    ''' destination location. The first empty one flashes its marker and stops the transfer.
    ''' </summary>
    Private Sub btnTransferStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferStock.Click
        'Stop if user didn't select dropdowns
        If Len(ComboFromWarehouse.Text) < 1 Then
            'Error
            MissingFromWarehouse.Flash()
            Exit Sub
        End If
        If Len(ComboFromLocation.Text) < 1 Then
            'Error
            MissingFromLocation.Flash()
            Exit Sub
        End If
        If Len(ComboToWarehouse.Text) < 1 Then
            'Error
            MissingToWarehouse.Flash()
            Exit Sub
        End If
        If Len(ComboToLocation.Text) < 1 Then
            'Error
            MissingToLocation.Flash()
            Exit Sub
        End If

        Dim ItemOutID, ItemInID, LocationIDTo, LocationIDFrom, WarehouseIDTo, WarehouseIDFrom As Single
        Dim itemName As String

        ''Check if transfering to the same area (and avoid duplication)
        If ComboFromWarehouse.Text = ComboToWarehouse.Text And ComboFromLocation.Text = ComboToLocation.Text Then
            ModMain.ShowMsg("Can't transfer to the same warehouse and location.", "Transfer Stock", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' Reads the item name from cell 1 of the first selected row.
        itemName = GridResult.Rows(GridResult.SelectedRows.Item(0).Index).Cells(1).Value

        ItemOutID = ItemNameToID(itemName)
        WarehouseIDFrom = WarehouseNameToID(ComboFromWarehouse.Text)
        ' Each location is looked up together with its warehouse name.
        LocationIDFrom = LocationNameToID(ComboFromLocation.Text, ComboFromWarehouse.Text)
        WarehouseIDTo = WarehouseNameToID(ComboToWarehouse.Text)
        LocationIDTo = LocationNameToID(ComboToLocation.Text, ComboToWarehouse.Text)

        'Update stock
        'Deduct from origin location
        UpdateStockLevel(ItemOutID, WarehouseIDFrom, LocationIDFrom, InputQty.Value, False)
        'Add quantity to destination location
        UpdateStockLevel(ItemOutID, WarehouseIDTo, LocationIDTo, InputQty.Value, True)
        'Log event
        AddLogEvent("Stock Transferred (Item name: " & itemName & ", Total Items Transferred: " & InputQty.Value & ")", ModMain.LogIcon.Information)
        ''Reset Quantity Across Grid
        CountQuantity()
        ' Refreshes the stock totals in the grid and the item quantities on the main form after
        ' the move.
        MainForm.UpdateItemsQty()
        'Reset Quantity
        InputQty.Value = 1
        ModMain.ShowMsg("Stock Transferred Successfully", "Transfer Stock", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
        'Set focus
        txtBarcode.Focus()
        'Set focus Enter Button
        Me.AcceptButton = btnSearch
    End Sub

    ''' <summary>
    ''' Same as the source side: choosing a destination warehouse refills the destination location
    ''' list.
    ''' </summary>
    Private Sub ComboToWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboToWarehouse.SelectedIndexChanged
        ModFillFromDB.FillList_Locations(ComboToLocation, ComboToWarehouse.Text, True)
    End Sub
End Class
