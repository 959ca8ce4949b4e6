Public Class DialogChartMostLowestSoldItems

    Public Enum ReportTypeEnum
        MostSoldItems = 0
        LowestSoldItems = 1
    End Enum

    ''' <summary>
    ''' Set by NewReport before the dialog is shown. It picks the sort direction and the report name
    ''' in btnGenerate_Click, and it stays MostSoldItems (0) if the form is shown any other way.
    ''' </summary>
    Dim cReportType As ReportTypeEnum
    Dim chartArray As New ArrayList
    ''' <summary>
    ''' Caps how many rows with a positive total are written to the charts table.
    ''' </summary>
    Const chartMaxItems As Short = 10

   
    Private Sub DialogChartMostLowestSoldItems_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dispose()
    End Sub

    ''' <summary>
    ''' Index 0 of each combo is an "All ..." entry, so everywhere else SelectedIndex &gt; 0 means a
    ''' real choice. Setting SelectedIndex to 0 raises SelectedIndexChanged, which fills the
    ''' sub-category and location combos.
    ''' </summary>
    Private Sub DialogChartMostLowestSoldItems_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ComboCategory.Items.Clear()
        ComboCategory.Items.Add("All Categories")
        FillList_Category(ComboCategory, True, False)
        ComboCategory.SelectedIndex = 0

        ComboWarehouse.Items.Clear()
        ComboWarehouse.Items.Add("All Warehouses")
        FillList_Warehouse(ComboWarehouse, False, False)
        ComboWarehouse.SelectedIndex = 0
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Entry point for callers. It sets the captions and the report type, then blocks in ShowDialog
    ''' until the dialog is disposed.
    ''' </summary>
    Public Sub NewReport(ByVal ReportType As ReportTypeEnum)

        Select Case ReportType
            Case ReportTypeEnum.MostSoldItems
                LblTitle.Text = "Most Sold Items Chart"
                LblDescription.Text = "Show most sold items chart"
            Case ReportTypeEnum.LowestSoldItems
                LblTitle.Text = "Lowest Sold Items Chart"
                LblDescription.Text = "Show lowest sold items chart"
        End Select

        Me.Text = LblTitle.Text
        cReportType = ReportType

        Me.ShowDialog()

    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim SQL As String
        Dim ReportCriteria As String
        Dim rt As Single
        Dim ItemsCount As Integer
        Dim ItemName As String
        Dim Qty As Single

        ' The dates are checked only when the date range option is chosen. The first empty one
        ' flashes its marker and stops generation.
        If optDateRange.Checked Then
            If InputDateFrom.IsEmpty = True Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty = True Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        ' The LEFT OUTER JOIN keeps items that have no sales, and their SUM comes back null.
        ' Each line is joined to its invoice, which holds the warehouse and location the filter reads.
        SQL = "SELECT items.ItemName, SUM(sales_items.Qty) AS Qty FROM items LEFT OUTER JOIN (sales_items INNER JOIN sales " & _
            "ON sales.id = sales_items.InvID) ON sales_items.ItemID = items.id"

        ReportCriteria = Nothing

        ' category filter
        If ComboCategory.SelectedIndex > 0 Then
            SQL = SQL & " WHERE items.CategoryID = " & CategoryNameToID(ComboCategory.Text)
            SQL = SQL & " AND items.SubCategoryID = " & SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text)
        End If

        ' warehouse filter
        If ComboWarehouse.SelectedIndex > 0 Then
            ReportCriteria = ReportCriteria & " AND sales.WarehouseID = '" & WarehouseNameToID(ComboWarehouse.Text) & "'"
            ' location filter
            ReportCriteria = ReportCriteria & " AND sales.LocationID = '" & LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) & "'"
        End If

        If optDateRange.Checked Then
            ReportCriteria = ReportCriteria & " AND sales_items.DateValue >= " & GetDateValue(InputDateFrom.Value.Date) & " AND sales_items.DateValue <= " & GetDateValue(InputDateTo.Value.Date)

            ReportDateFrom = InputDateFrom.Value.Date
            ReportDateTo = InputDateTo.Value.Date
        Else
            ReportDateFrom = Nothing
            ReportDateTo = Nothing
        End If

        ' IIf adds " DESC" for most sold. Otherwise vbNullString adds nothing, so lowest sold
        ' sorts ascending.
        SQL = SQL & ReportCriteria & " GROUP BY items.ItemName ORDER BY SUM(sales_items.Qty)" & IIf(cReportType = ReportTypeEnum.MostSoldItems, " DESC", vbNullString)
       
        ' The rows are read back through RecordCount("items") and DS.Tables("items").
        SQLQuery(SQL, "items")

        If RecordCount("items") < 1 Then
            ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If

        ' The charts table is emptied so that the report shows only this run's rows.
        ' The form stays disabled while rows are written, since it is disposed right after.
        Me.Enabled = False
        ExecuteSQL("DELETE FROM charts")

        For rt = 0 To RecordCount("items") - 1
            ItemName = DS.Tables("items").Rows(rt).Item("ItemName").ToString
            ' A null sum becomes an empty string, and Val turns it into 0.
            Qty = Val(DS.Tables("items").Rows(rt).Item("Qty").ToString)

            ' Only positive totals are charted. Example, ascending: totals null, null, 3, 5 skip
            ' the two nulls, so the first chart row is 3.
            If Qty > 0 Then

                ' Single quotes in the item name are doubled so that they survive inside the SQL
                ' literal.
                ExecuteSQL("INSERT INTO charts(Name,ChartValue) VALUES ('" & Replace(ItemName, "'", "''") & "'," & Qty & ")")

                ItemsCount += 1
                ' The loop stops as soon as ten rows have been inserted, even if more qualify.
                If ItemsCount >= chartMaxItems Then
                    System.Windows.Forms.Application.DoEvents()
                    Exit For
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

        ' These are captured before Dispose, while the combo texts can still be read.
        ReportWarehouse = ComboWarehouse.Text
        ReportLocation = ComboLocation.Text

        Select Case cReportType
            Case ReportTypeEnum.MostSoldItems
                ' The dialog is disposed before the report opens, so it does not stay behind the
                ' report.
                Dispose()
                FrmNewReport.GenerateReport("MostSoldItemsChart", "SELECT * FROM charts", "charts")
            Case ReportTypeEnum.LowestSoldItems
                Dispose()
                FrmNewReport.GenerateReport("LowestSoldItemsChart", "SELECT * FROM charts", "charts")
        End Select

    End Sub

    ''' <summary>
    ''' Choosing a real category reloads its sub-categories. Choosing "All Categories" leaves only
    ''' "All Sub-Categories".
    ''' </summary>
    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
       
        If ComboCategory.SelectedIndex > 0 Then
            FillList_SubCategory(ComboSubCategory, ComboCategory.Text, True, True)
        Else
            ComboSubCategory.Items.Clear()
            ComboSubCategory.Items.Add("All Sub-Categories")
            ComboSubCategory.SelectedIndex = 0

        End If
    End Sub

    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
       
        ' Choosing a real warehouse reloads its locations. Choosing "All Warehouses" leaves only
        ' "All Locations".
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
    ''' The two options act as radio buttons, so each handler reacts only when its own option
    ''' becomes checked. Switching back hides the missing-date markers.
    ''' </summary>
    Private Sub optAllItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAllItems.CheckedChanged
        If optAllItems.Checked Then
            PanelDateRange.Enabled = False
            MissingDateFrom.Visible = False
            MissingDateTo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enabling the panel lets the user enter the dates that btnGenerate_Click checks.
    ''' </summary>
    Private Sub optDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDateRange.CheckedChanged
        If optDateRange.Checked Then
            PanelDateRange.Enabled = True
        End If
    End Sub
End Class
