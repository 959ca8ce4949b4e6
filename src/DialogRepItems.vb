''' <summary>
''' Collects the report filters, rebuilds the report_items table from the items and sales records,
''' then closes itself and hands report_items to FrmNewReport with a sort order that depends on the
''' report type. It must be opened through NewReport so that cReportType and the title match the
''' report being built.
''' </summary>
Public Class DialogRepItems

    ''' <summary>
    ''' Chooses the title text, whether items are recorded when they have no sales or when they have
    ''' sales, and the ORDER BY of the final report query.
    ''' </summary>
    Public Enum ReportTypeEnum
        MostSoldItems
        LowestSoldItems
        UnsoldItems
    End Enum
    ''' <summary>
    ''' Set by NewReport before the dialog is shown and read by btnGenerate_Click; it is
    ''' MostSoldItems, the enum's zero value, until NewReport assigns it.
    ''' </summary>
    Private cReportType As ReportTypeEnum

    ''' <summary>
    ''' The form is disposed whenever it closes, whether by Cancel, Escape (the CancelButton) or
    ''' after a report is generated.
    ''' </summary>
    Private Sub DialogRepItems_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each placeholder is added before the fill, so index 0 of these combos always means "all".
    ''' Setting SelectedIndex to 0 raises SelectedIndexChanged, which loads the matching "All" entry
    ''' into the sub-category and location combos.
    ''' </summary>
    Private Sub DialogRepItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill Category
        ComboCategory.Items.Clear()
        ComboCategory.Items.Add("All Categories")

        FillList_Category(ComboCategory, True, False)
        ComboCategory.SelectedIndex = 0

        ComboWarehouse.Items.Clear()
        ComboWarehouse.Items.Add("All Warehouses")

        FillList_Warehouse(ComboWarehouse, False, False)
        ComboWarehouse.SelectedIndex = 0

        FillList_ShowResults(ComboShowResult)
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        ' Index 0 is the "All Categories" placeholder. Any other entry loads the sub-categories of
        ' the category with that text.
        If ComboCategory.SelectedIndex > 0 Then
            FillList_SubCategory(ComboSubCategory, ComboCategory.Text, True, True)
        Else
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0
        End If
    End Sub

    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        ' Location entries depend on the chosen warehouse, so the list is emptied before it is
        ' refilled for the warehouse with that text.
        If ComboWarehouse.SelectedIndex > 0 Then
            ComboLocation.Items.Clear()
            FillList_Locations(ComboLocation, ComboWarehouse.Text, True)
        Else
            ComboLocation.Items.Clear()
            ComboLocation.Items.Add("All Locations")
            ComboLocation.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets the labels and cReportType first, then blocks in ShowDialog until the dialog closes.
    ''' The Generate handler reads cReportType, so it has to be set before the call.
    ''' </summary>
    Public Sub NewReport(ByVal ReportType As ReportTypeEnum)
        Select Case ReportType
            Case ReportTypeEnum.MostSoldItems
                LblTitle.Text = "Most Sold Items"
                LblDescription.Text = "Show list of most sold items"
            Case ReportTypeEnum.LowestSoldItems
                LblTitle.Text = "Lowest Sold Items"
                LblDescription.Text = "Show list of lowest sold items"
            Case ReportTypeEnum.UnsoldItems
                LblTitle.Text = "Unsold Items"
                LblDescription.Text = "Show list of unsold items"
        End Select

        Me.Text = LblTitle.Text
        cReportType = ReportType
        Me.ShowDialog()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        ' Dates are checked only when Date Range is chosen. Only the first missing date flashes,
        ' and nothing is queried.
        If optDateRange.Checked = True Then
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        Dim ItemBarcode As String
        Dim ItemCategory As String
        Dim ItemSubCategory As String
        Dim ItemQty As Single
        Dim ItemName As String
        Dim ItemVendor As String

        Dim SerialCounter As Single
        Dim CountItems As Integer
        Dim SoldQty As Single
        Dim ShowResult As Single

        Dim SQLMain As String
        Dim SQLSales As String

        ' SQLMain selects the items to report on. SQLSales is a suffix of extra AND conditions
        ' added to each item's sales query. With &, Nothing acts as empty text, so with no filters
        ' the suffix adds nothing.
        SQLMain = "SELECT * FROM items"
        SQLSales = Nothing

        'Criterias
        If ComboCategory.SelectedIndex > 0 Then
            'Category & Sub-Category
            SQLMain = SQLMain & " WHERE CategoryID = " & CategoryNameToID(ComboCategory.Text)
            SQLMain = SQLMain & " AND SubCategoryID = " & SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text)
        End If

        ' Warehouse and location IDs are compared as quoted text. The location is whatever
        ' ComboLocation shows at this moment.
        If ComboWarehouse.SelectedIndex > 0 Then
            'Location
            SQLSales = SQLSales & " AND sales.WarehouseID = '" & WarehouseNameToID(ComboWarehouse.Text) & "'"
            SQLSales = SQLSales & " AND sales.LocationID = '" & LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) & "'"
        End If

        'Check if there are items
        SQLQuery(SQLMain, "items")
        ' The items query runs before the date conditions are built. If no item matches, the
        ' method stops before report_items is touched.
        If RecordCount("items") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        'Date Range
        'Date From
        If optDateRange.Checked = True Then
            ' Both bounds are inclusive and compare against the DateValue column through
            ' GetDateValue. For example, from the 1st to the 31st keeps sales on both of those
            ' days.
            SQLSales = SQLSales & " AND DateValue >= " & GetDateValue(InputDateFrom.Value.Date)
            'Date To
            SQLSales = SQLSales & " AND DateValue <= " & GetDateValue(InputDateTo.Value.Date)

            ' The chosen range is stored outside this class for the report. Both values are
            ' Nothing when All Items is chosen.
            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date
        Else
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        'Show results
        If ComboShowResult.SelectedIndex > 0 Then
            ' "Top 10" becomes "10" once "Top " is removed, and Val gives 10. Index 0 leaves
            ' ShowResult at 0, which means no limit.
            ShowResult = Val(Replace(ComboShowResult.Text, "Top ", Nothing))
        End If

        ReportWarehouse = ComboWarehouse.Text
        ReportLocation = ComboLocation.Text

        'Delete Temp Data
        ' The form stays disabled while rows are written; it is disposed right after, or enabled
        ' again when nothing was found.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM report_items")

        'Extract required data and build temp database
        SerialCounter = 1

        ' ItemQty holds the row's id, and it becomes the sales_items.ItemID in the sales query
        ' below. Category, sub-category and vendor IDs are turned into names for the report row.
        For CountItems = 0 To DS.Tables("items").Rows.Count - 1
            ItemQty = CSng(DS.Tables("items").Rows(CountItems)("id"))
            ItemName = DS.Tables("items").Rows(CountItems)("ItemName").ToString
            ItemBarcode = DS.Tables("items").Rows(CountItems)("Barcode").ToString
            ItemCategory = CategoryIDToName(DS.Tables("items").Rows(CountItems)("CategoryID"))
            ItemSubCategory = SubCategoryIDToName(DS.Tables("items").Rows(CountItems)("SubCategoryID"))
            ItemVendor = VendorIDToName(DS.Tables("items").Rows(CountItems)("VendorID"))

            'Search for Sales
            SQLQuery2("SELECT * FROM sales_items,sales WHERE sales_items.InvID = sales.id AND sales_items.ItemID = " & ItemQty & SQLSales, "sales_items")
            ' For the unsold report an item is written with Qty 0 only when no sales row matches.
            ' The other reports write only items that have sales. Single quotes are doubled so the
            ' text fits inside SQL string literals.
            If cReportType = ReportTypeEnum.UnsoldItems Then
                If RecordCount2("sales_items") < 1 Then
                    'No Sales
                    ExecuteSQL("INSERT INTO report_items(Serial,Qty,ItemName,Barcode,Category,SubCategory,VendorName) VALUES (" & SerialCounter & ",0,'" & Replace(ItemName, "'", "''") & "','" & Replace(ItemBarcode, "'", "''") & "','" & Replace(ItemCategory, "'", "''") & "','" & Replace(ItemSubCategory, "'", "''") & "','" & Replace(ItemVendor, "'", "''") & "')")
                    SerialCounter = SerialCounter + 1
                End If
            Else
                If RecordCount2("sales_items") > 0 Then
                    'There are Sales
                    'Count Qty
                    SoldQty = 0
                    ' Adds up Qty over every matching sales row. For example, rows of 2, 3 and 5
                    ' store 10.
                    For CountQty As Single = 0 To DS2.Tables("sales_items").Rows.Count - 1
                        SoldQty = SoldQty + DS2.Tables("sales_items").Rows(CountQty)("Qty")
                        System.Windows.Forms.Application.DoEvents()
                    Next CountQty

                    ExecuteSQL("INSERT INTO report_items(Serial,Qty,ItemName,Barcode,Category,SubCategory,VendorName) VALUES (" & SerialCounter & "," & SoldQty & ",'" & Replace(ItemName, "'", "''") & "','" & Replace(ItemBarcode, "'", "''") & "','" & Replace(ItemCategory, "'", "''") & "','" & Replace(ItemSubCategory, "'", "''") & "','" & Replace(ItemVendor, "'", "''") & "')")
                    SerialCounter = SerialCounter + 1
                End If
            End If

            ' SerialCounter is always one past the number of rows written. For the unsold report
            ' with "Top 10", the tenth insert makes it 11, and 11 - 1 >= 10 ends the loop. The sold
            ' reports read every item and are limited in the report query. Otherwise DoEvents keeps
            ' the window responsive between items.
            If cReportType = ReportTypeEnum.UnsoldItems And ShowResult > 0 And (SerialCounter - 1) >= ShowResult Then
                Exit For
            Else
                Application.DoEvents()
            End If
        Next CountItems

        'The sold reports show only the Top N rows by Qty
        Dim SoldItemsQuery As String = "SELECT * FROM report_items"
        If ShowResult > 0 Then SoldItemsQuery = "SELECT TOP " & ShowResult & " * FROM report_items"

        'Check results
        SQLQuery("SELECT * FROM report_items", "report_items")
        ' When no rows were written, a message is shown and the dialog stays open so the filters
        ' can be changed.
        If RecordCount("report_items") < 1 Then
            Me.Enabled = True
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        Else
            ' The dialog is disposed before the report opens. Most sold sorts by Qty descending,
            ' lowest sold by Qty ascending, and unsold by Serial, which follows the order the
            ' items were read.
            Select Case cReportType
                Case ReportTypeEnum.MostSoldItems
                    Me.Dispose()
                    FrmNewReport.GenerateReport("MostSoldItems", SoldItemsQuery & " Order By Qty DESC, Serial", "report_items")
                Case ReportTypeEnum.LowestSoldItems
                    Me.Dispose()
                    FrmNewReport.GenerateReport("LowestSoldItems", SoldItemsQuery & " Order By Qty, Serial", "report_items")
                Case ReportTypeEnum.UnsoldItems
                    Me.Dispose()
                    FrmNewReport.GenerateReport("UnsoldItems", "SELECT * FROM report_items Order By Serial", "report_items")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The two options act as a radio pair. Returning to All Items disables the date inputs and
    ''' hides any missing-date markers left from a failed Generate.
    ''' </summary>
    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        If optAllItems.Checked = True Then
            PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If
    End Sub

    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked = True Then
            PanelDateRange.Enabled = True
        End If
    End Sub

    Private Sub ComboShowResult_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboShowResult.SelectedIndexChanged
        showResultDropDown(ComboShowResult)
    End Sub

End Class
