''' <summary>
''' Searches the items table, shows matching items with their total stock, and applies a quantity
''' change to one item at a chosen warehouse and location. ReceiveStock or ReduceStock sets the
''' direction flag and shows the form modally, and Load fills the warehouse and location lists. A
''' search binds the query result to GridResult, after which UpdateGridHeader and CountQuantity
''' rewrite its cells by column position. Update Stock turns the selected names into IDs, calls
''' UpdateStockLevel, logs the change and recounts the grid. The focus handlers switch AcceptButton
''' so that Enter runs whichever step the user is in.
''' </summary>
Public Class DialogStockLevel

    ''' <summary>
    ''' Direction of the change: True adds stock and False removes it. It is set by ReceiveStock or
    ''' ReduceStock before the form is shown, and it is read when stock is updated and when the log
    ''' text is chosen.
    ''' </summary>
    Dim boolReceiveStock As Boolean = True

#Region "Form Events"

    Private Sub DialogStockLevel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    Private Sub DialogStockLevel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        FillList_Warehouse(Me.ComboWarehouse, True, True)
        ' Locations are loaded only when at least one warehouse exists. Otherwise both lists stay
        ' empty and Update Stock stops at the warehouse check.
        If Me.ComboWarehouse.Items.Count > 0 Then
            Me.ComboWarehouse.SelectedIndex = 0
            FillList_Locations(Me.ComboLocation, Me.ComboWarehouse.Text, True)
        End If
    End Sub

#End Region

#Region "Search Function"

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Dim strDescription As String
        ' When a description is given, this fragment closes the ItemName literal and opens a
        ' Description literal. The closing quote appended after it then ends that literal. For
        ' example, name Pen and description Blue give ItemName = 'Pen' OR Description = 'Blue' OR
        ' Barcode = '…'. Nothing adds no text when it is concatenated.
        If Len(txtDescription.Text) > 0 Then
            strDescription = "' OR Description = '" & txtDescription.Text.Replace("'", "''")
        Else
            strDescription = Nothing
        End If

        SQLQuery3("SELECT Qty,ItemName,Barcode,SalesPrice FROM items WHERE ItemName = '" & txtItemName.Text.Trim.Replace("'", "''") & strDescription & "' OR Barcode = '" & txtBarcode.Text.Replace("'", "''") & "'", "items")

        If RecordCount3("items") > 0 Then

            ' The designer columns are cleared so that the bound table supplies its own columns,
            ' in the query's order: Qty, ItemName, Barcode, SalesPrice. UpdateGridHeader and
            ' CountQuantity depend on those positions.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS3.Tables("items")
            UpdateGridHeader()
            CountQuantity()
            ' Update Stock is enabled only after a search that returned rows, so the grid has a
            ' row to select.
            btnUpdateStock.Enabled = True
            Me.AcceptButton = btnUpdateStock

        Else

            btnUpdateStock.Enabled = False
            GridResult.DataSource = Nothing
            ' With no DataSource, the grid may have no columns left, so UpdateGridHeader adds four
            ' empty ones before it sets their headers.
            UpdateGridHeader()
            Me.AcceptButton = btnSearch
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)

        End If

    End Sub

    ''' <summary>
    ''' Replaces the stored Qty in column 0 with GetTotalInStock for the item name in column 1. It
    ''' runs after each search and after each update.
    ''' </summary>
    Private Sub CountQuantity()

        Dim i As Double

        If GridResult.Rows.Count > 0 Then

            For i = 0 To GridResult.Rows.Count - 1

                GridResult.Rows(i).Cells(0).Value = GetTotalInStock(GridResult.Rows(i).Cells(1).Value)
                ' Processes pending UI messages between the per-row lookups so the dialog keeps
                ' repainting.
                Application.DoEvents()

            Next i

        End If

    End Sub

    Private Sub UpdateGridHeader()

        ' Add column if none

        If GridResult.Columns.Count < 1 Then

            GridResult.Columns.Add("colQty", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colSalesPrice", "")

        End If

        ' Update headers

        GridResult.Columns(0).HeaderText = "Total In Stock"
        GridResult.Columns(1).HeaderText = "Item Name"
        GridResult.Columns(2).HeaderText = "Barcode"
        GridResult.Columns(3).HeaderText = "Sales Price"

        GridResult.Columns(0).Width = 100
        GridResult.Columns(1).Width = 220
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120

        ' Convert digits to currencies

        If GridResult.Rows.Count > 0 Then

            Dim i As Integer

            For i = 0 To GridResult.Rows.Count - 1

                ' Sales price in column 3 is replaced in place by its currency text.
                GridResult.Rows(i).Cells(3).Value = ConvertToCurrency(GridResult.Rows(i).Cells(3).Value)
                Application.DoEvents()

            Next i

        End If

    End Sub

#End Region

#Region "Focus Searching"

    ''' <summary>
    ''' Enter in any search field runs the search.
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

    Private Sub GridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridResult.CellClick
        ' Once the user is choosing a row, warehouse, location or quantity, Enter runs the stock
        ' update.
        Me.AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboWarehouse_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWarehouse.GotFocus
        Me.AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboLocation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboLocation.GotFocus
        Me.AcceptButton = btnUpdateStock
    End Sub

    Private Sub InputQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputQty.GotFocus
        Me.AcceptButton = btnUpdateStock
    End Sub

    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        ' Locations belong to a warehouse, so the list is reloaded on each change.
        ' LocationNameToID likewise takes both names.
        FillList_Locations(Me.ComboLocation, Me.ComboWarehouse.Text, True)
    End Sub

#End Region

#Region "Update Stock Level"

    Private Sub btnUpdateStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateStock.Click

        ' Validate

        If Len(ComboWarehouse.Text) < 1 Then
            ' Flash marks the empty field, and the method returns without changing stock.
            MissingWarehouse.Flash()
            Exit Sub
        ElseIf Len(ComboLocation.Text) < 1 Then
            MissingLocation.Flash()
            Exit Sub
        End If

        Dim intSelectedRow As Integer = GridResult.SelectedRows(0).Index
        Dim ItemName As String = GridResult.Rows(intSelectedRow).Cells(1).Value
        ' The item is resolved by the name in column 1 of the selected row.
        Dim Item_ID As Single = ItemNameToID(ItemName)

        Dim Warehouse_ID As Single = WarehouseNameToID(ComboWarehouse.Text)
        Dim Location_ID As Single = LocationNameToID(ComboLocation.Text, ComboWarehouse.Text)

        ' Quantity is limited to 1 through 9999999 by the designer settings. The direction comes
        ' from boolReceiveStock.
        UpdateStockLevel(Item_ID, Warehouse_ID, Location_ID, Me.InputQty.Value, boolReceiveStock)

        If boolReceiveStock = True Then

            AddLogEvent("New stock received (Item name: " & ItemName & ", quantity received: " & Me.InputQty.Value & ")", LogIcon.Information)

        Else

            AddLogEvent("Stock reduced (Item name: " & ItemName & ", quantity reduced: " & Me.InputQty.Value & ")", LogIcon.Information)

        End If

        ' Recounts the totals so the grid shows the level after the change.
        CountQuantity()

        ' Update dashboard statistics
        MainForm.UpdateItemsQty()

        ' Reset values

        Me.InputQty.Value = 1
        ' Prepares the dialog for the next item: quantity back to 1, focus in Barcode, and Enter
        ' back to Search.
        txtBarcode.Focus()
        Me.AcceptButton = btnSearch

    End Sub

#End Region

#Region "Receive/reduce stock"

    Public Sub ReceiveStock()
        boolReceiveStock = True
        Me.ShowDialog()
    End Sub

    Public Sub ReduceStock()
        ' Relabels the caption, title and quantity label for removal. ReceiveStock keeps the
        ' designer texts, and both calls block until the dialog closes.
        Me.Text = "Reduce Stock"
        LblTitle.Text = Me.Text
        LblStrQuantity.Text = "Reduce Stock By:"
        boolReceiveStock = False
        Me.ShowDialog()
    End Sub

#End Region

End Class
