''' <summary>
''' Stock Level report options: a warehouse, a category and whether to keep only the items at or
''' below their minimum stock level. Generate rebuilds report_stock_level from the stocked (not
''' service) items that match, sets ReportDetails to a text describing the filter, then closes
''' itself and asks FrmNewReport for the report. Not the existing DialogStockLevel, which receives
''' and reduces stock.
''' </summary>
Public Class DialogRepStockLevel

    Private Sub DialogRepStockLevel_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Index 0 of both combos is the "all" placeholder added before the fill.
    ''' </summary>
    Private Sub DialogRepStockLevel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboWarehouse.Items.Clear()
        ComboWarehouse.Items.Add("All Warehouses")
        FillList_Warehouse(ComboWarehouse, False, False)
        ComboWarehouse.SelectedIndex = 0

        ComboCategory.Items.Clear()
        ComboCategory.Items.Add("All Categories")
        FillList_Category(ComboCategory, False, False)
        ComboCategory.SelectedIndex = 0
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim warehouseID As Double = 0
        If ComboWarehouse.SelectedIndex > 0 Then warehouseID = Val(WarehouseNameToID(ComboWarehouse.Text))
        Dim categoryID As String = Nothing
        If ComboCategory.SelectedIndex > 0 Then categoryID = CategoryNameToID(ComboCategory.Text)

        ' Service items hold no stock, so they never appear.
        Command.Parameters.Clear()
        If ComboCategory.SelectedIndex > 0 Then
            Command.Parameters.AddWithValue("?", categoryID & "")
            SQLQuery3("SELECT * FROM items WHERE IsService <> 1 AND CategoryID = ? ORDER BY ItemName", "items")
        Else
            SQLQuery3("SELECT * FROM items WHERE IsService <> 1 ORDER BY ItemName", "items")
        End If
        Command.Parameters.Clear()

        Dim itemsCount As Single = RecordCount3("items")
        If itemsCount < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Delete Temp Data
        ' The form stays disabled while rows are written; it is disposed right after, or enabled
        ' again when nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_stock_level")

        Dim i As Double
        Dim q As Integer
        Dim rowsCount As Integer = 0
        Dim itemID As Double
        Dim itemQty As Double
        Dim minStockLevel As Double
        Dim vendorName As String
        Dim minText As String
        For i = 0 To itemsCount - 1
            itemID = Val(DS3.Tables("items").Rows(i).Item("id").ToString)
            minStockLevel = Val(DS3.Tables("items").Rows(i).Item("MinStockLevel").ToString)

            ' Quantity over all warehouses, or in the chosen one only.
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", itemID)
            If warehouseID > 0 Then
                Command.Parameters.AddWithValue("?", warehouseID)
                SQLQuery5("SELECT Qty FROM items_qty WHERE ItemID = ? AND WarehouseID = ?", "items_qty")
            Else
                SQLQuery5("SELECT Qty FROM items_qty WHERE ItemID = ?", "items_qty")
            End If
            Command.Parameters.Clear()

            ' With a warehouse chosen, an item never stocked there is left out.
            If warehouseID > 0 And RecordCount5("items_qty") < 1 Then Continue For

            itemQty = 0
            For q = 0 To RecordCount5("items_qty") - 1
                itemQty += Val(DS5.Tables("items_qty").Rows(q).Item("Qty").ToString)
            Next

            ' A minimum of -1 turns the low stock warning off for the item; equality counts as low,
            ' as in the main window's low stock list.
            If chkBelowMinimum.Checked = True Then
                If minStockLevel = -1 Or itemQty > minStockLevel Then Continue For
            End If

            vendorName = VendorIDToName(CStr(Val(DS3.Tables("items").Rows(i).Item("VendorID").ToString)))
            If minStockLevel = -1 Then minText = "-" Else minText = minStockLevel.ToString

            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("?", DS3.Tables("items").Rows(i).Item("ItemName").ToString)
            Command.Parameters.AddWithValue("?", DS3.Tables("items").Rows(i).Item("Barcode").ToString)
            Command.Parameters.AddWithValue("?", itemQty.ToString)
            Command.Parameters.AddWithValue("?", minText)
            Command.Parameters.AddWithValue("?", vendorName & "")
            ExecuteSQL("INSERT INTO report_stock_level(ItemName,Barcode,Qty,MinStockLevel,VendorName) VALUES (?,?,?,?,?)")
            Command.Parameters.Clear()
            rowsCount += 1
            Application.DoEvents()
        Next

        If rowsCount < 1 Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Set the Report Variables
        ReportDetails = "Warehouse: " & ComboWarehouse.Text & ", Category: " & ComboCategory.Text
        If chkBelowMinimum.Checked = True Then ReportDetails = ReportDetails & ", only items at or below the minimum stock level"

        Me.Dispose()

        FrmNewReport.GenerateReport("StockLevel", "SELECT * FROM report_stock_level", "report_stock_level")
    End Sub
End Class
