''' <summary>
''' Add and edit share this one dialog. IsWarehouseCreator picks the tables, labels and prompts, and
''' EditMode picks INSERT or UPDATE. The save rewrites the whole child list from ListItems every
''' time.
''' </summary>
Public Class DialogNewWarehouseOrCategory
    ''' <summary>
    ''' Defaults to warehouse mode. A caller must set it to False before EditRecord or before
    ''' showing the form, because both Load and EditRecord branch on it.
    ''' </summary>
    Public IsWarehouseCreator As Boolean = True
    ''' <summary>
    ''' Only EditRecord sets this to True. Save then issues an UPDATE by EditID instead of an INSERT
    ''' and reuses EditID as the parent key for the child rows.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Holds the id of the row that EditRecord found by name. It is turned into text for the WHERE
    ''' clauses, so an id of 12 becomes "12".
    ''' </summary>
    Dim EditID As Single
    Dim EditName As String

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal. For example,
    ''' Shelf 'A' becomes Shelf ''A''. Every name and list item below passes through it before being
    ''' joined into a statement.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Clears the name and the edit state and then disposes the form, however it was closed.
    ''' </summary>
    Private Sub DialogNewWarehouse_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        txtName.Text = ""
        EditName = ""
        EditMode = False
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Len of an empty box is 0, so the save stops before any SQL runs. Only the warning text
        ' differs between the two modes.
        If Len(txtName.Text) < 1 Then
            If IsWarehouseCreator Then
                ShowMsg("Please enter warehouse name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            Else
                ShowMsg("Please enter category name.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            End If
        End If
        ' The form stays disabled while the rows are written, since the loops below yield to the
        ' message queue between inserts; it is disposed right after.
        Me.Enabled = False
        If IsWarehouseCreator = True Then
            If EditMode = False Then
                ExecuteSQL("INSERT INTO warehouses(WarehouseName) VALUES ('" + SqlText(txtName.Text) + "')")
            Else
                ExecuteSQL("UPDATE warehouses SET WarehouseName = '" + SqlText(txtName.Text) + "' WHERE id = " + CType(EditID, String))
            End If
            ' Parent key for the location rows.
            Dim WarehouseID As Single
            If EditMode = False Then
                ' The INSERT gives back no id, so the new row is read back by the name just saved,
                ' and its id column is taken from that result.
                SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" + SqlText(txtName.Text) + "' ORDER BY id DESC", "warehouses")
                WarehouseID = CType(RecordData("id", "warehouses"), Single)
            Else
                WarehouseID = EditID
            End If
            ExecuteSQL("DELETE FROM warehouse_locations WHERE WarehouseID = " + CType(EditID, String))

            ' The stored locations become exactly the current list contents, one INSERT per item,
            ' in list order.
            Dim i As Integer
            If ListItems.Items.Count > 0 Then
                For i = 0 To ListItems.Items.Count - 1
                    ExecuteSQL("INSERT INTO warehouse_locations (WarehouseID,Location) VALUES (" + CType(WarehouseID, String) + ",'" & SqlText(ListItems.Items(i)) & "')")
                    ' Lets the window keep handling messages between inserts, so a long list does
                    ' not freeze the dialog.
                    Application.DoEvents()
                Next
            End If
            ' Refreshes the warehouse lists on the options screen so the saved change shows there.
            DialogOptions.UpdateWarehouses()
        Else
            ' Mirrors the warehouse branch, using the categories and subcategories tables.
            If EditMode = False Then
                ExecuteSQL("INSERT INTO categories(Category) VALUES ('" + SqlText(txtName.Text) + "')")
            Else
                ExecuteSQL("UPDATE categories SET Category = '" + SqlText(txtName.Text) + "' WHERE id = " + CType(EditID, String))
            End If
            Dim CategoryID As Single
            If EditMode = False Then
                ' As with warehouses, the new category id is found by looking up the saved name.
                SQLQuery("SELECT * FROM categories WHERE Category = '" + SqlText(txtName.Text) + "' ORDER BY id DESC", "categories")
                CategoryID = CType(RecordData("id", "categories"), Single)
            Else
                CategoryID = EditID
            End If
            ExecuteSQL("DELETE FROM subcategories WHERE CategoryID = " + CType(EditID, String))
            Dim i As Integer
            If ListItems.Items.Count > 0 Then
                For i = 0 To ListItems.Items.Count - 1
                    ExecuteSQL("INSERT INTO subcategories (CategoryID,SubCategory) VALUES (" + CType(CategoryID, String) + ",'" & SqlText(ListItems.Items(i)) & "')")
                    Application.DoEvents()
                Next
            End If
            ' Refreshes the category lists on the options screen.
            DialogOptions.UpdateCategories()
        End If
        ' Closes the dialog after a successful save. A blank name exits earlier and leaves the
        ' form open.
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Loads the record named strName into the form, switches to edit mode and shows the dialog
    ''' modally. If no row matches, it shows an error, disposes the form and returns without showing
    ''' anything.
    ''' </summary>
    Sub EditRecord(ByVal strName As String)
        If Me.IsWarehouseCreator = True Then
            SQLQuery("SELECT * FROM warehouses WHERE WarehouseName = '" + SqlText(strName) + "'", "warehouses")
            If RecordCount("warehouses") < 1 Then
                ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                Me.Dispose()
                Exit Sub
            End If
            EditName = strName
            EditID = CType(RecordData("id", "warehouses"), Single)
            txtName.Text = RecordData("WarehouseName", "warehouses")
            ' SQLQuery2 fills a separate result set (DS2), so the parent row read through SQLQuery
            ' stays available.
            SQLQuery2("SELECT * FROM warehouse_locations WHERE WarehouseID = " + CType(EditID, String), "warehouse_locations")
            Dim LocCount As Single
            Dim i As Integer
            ' With 3 child rows, LocCount is 3 and the loop copies rows 0, 1 and 2 into the list.
            LocCount = RecordCount2("warehouse_locations")
            ListItems.Items.Clear()
            If LocCount > 0 Then
                For i = 0 To LocCount - 1
                    ListItems.Items.Add(DS2.Tables("warehouse_locations").Rows(i).Item("Location"))
                    Application.DoEvents()
                Next
            End If
        Else
            SQLQuery("SELECT * FROM categories WHERE Category = '" + SqlText(strName) + "'", "categories")
            If RecordCount("categories") < 1 Then
                ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
                Me.Dispose()
                Exit Sub
            End If
            EditName = strName
            EditID = CType(RecordData("id", "categories"), Single)
            txtName.Text = RecordData("Category", "categories")
            SQLQuery2("SELECT * FROM subcategories WHERE CategoryID = " + CType(EditID, String), "subcategories")
            Dim LocCount As Single
            Dim i As Integer
            LocCount = RecordCount2("subcategories")
            ListItems.Items.Clear()
            If LocCount > 0 Then
                For i = 0 To LocCount - 1
                    ListItems.Items.Add(DS2.Tables("subcategories").Rows(i).Item("SubCategory"))
                    Application.DoEvents()
                Next
            End If
        End If
        ' Set only after a successful load, so a record that was not found never reaches edit
        ' mode.
        EditMode = True
        If Me.IsWarehouseCreator = True Then
            Me.Text = "Update Warehouse Information"
            LblDescription.Text = "Warehouse Name: " & txtName.Text
        Else
            Me.Text = "Update Category"
            LblDescription.Text = "Category Name: " & txtName.Text
        End If
        LblTitle.Text = Me.Text
        btnSave.Text = "Update"
        ' Blocks until the dialog closes. Save uses EditID and EditMode, which were set above.
        Me.ShowDialog()
    End Sub

    Private Sub btnNewWarehouse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim NewItem As String
        If Me.IsWarehouseCreator = True Then
            NewItem = ShowInput("Location :", "New Location", Nothing, False)
        Else
            NewItem = ShowInput("Sub-Category Name :", "New Sub-Category", Nothing, False)
        End If
        ' An empty input string adds nothing to the list.
        If Len(NewItem) > 0 Then
            ListItems.Items.Add(NewItem)
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' With nothing selected there is no item to prefill or replace.
        If ListItems.SelectedIndex < 0 Then
            Exit Sub
        End If
        Dim NewItem As String
        If Me.IsWarehouseCreator = True Then
            NewItem = ShowInput("Location :", "Update Location", ListItems.Items(ListItems.SelectedIndex).ToString, False)
        Else
            NewItem = ShowInput("Sub-Category :", "Update Sub-Category", ListItems.Items(ListItems.SelectedIndex).ToString, False)
        End If
        ' An empty result leaves the selected item unchanged. Otherwise the item is replaced in
        ' place and keeps its position.
        If Len(NewItem) > 0 Then
            ListItems.Items(ListItems.SelectedIndex) = NewItem
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete is only enabled while SelectedIndex is 0 or more (see SelectedIndexChanged), so
        ' an index of -1 is not expected here.
        ListItems.Items.RemoveAt(ListItems.SelectedIndex)
    End Sub

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        If ListItems.SelectedIndex >= 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs when the form is shown. In category mode it swaps in the category labels and reuses the
    ''' hidden category picture as the header icon.
    ''' </summary>
    Private Sub DialogNewWarehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.IsWarehouseCreator = False Then
            LblTitle.Text = "Category"
            LblDescription.Text = "Add new Category"
            Me.Text = LblTitle.Text
            LblName.Text = "Category Name :"
            LblItems.Text = "Sub-Categories :"
            PicTop.BackgroundImage = PicCategory.BackgroundImage
            PicTop.BackgroundImageLayout = ImageLayout.Stretch
        End If
    End Sub
End Class
