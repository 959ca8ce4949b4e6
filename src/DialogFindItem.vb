''' <summary>
''' Searches the items table for an exact match on one field, chosen by the option buttons, and
''' lists the hits in GridResult, from where the selected item can be edited or deleted.
''' btnSearch_Click turns the keyword into the form that field is stored in and runs a parameterized
''' query through the shared Command and SQLQuery. It then binds DS.Tables("items") to the grid and
''' has UpdateGridHeader title and size the six columns. An empty keyword or no hits goes through
''' NoResult, which narrows the keyword box and flashes the marker; a later hit widens the box
''' again.
''' </summary>
Public Class DialogFindItem

    'Close The Form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub DialogFindItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogFindItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtKeyword.Focus()
    End Sub

    Private Sub NoResult()
        ' Narrows the box to uncover the marker at its right end.
        Me.txtKeyword.Width = NoResultFound.Left - txtKeyword.Left - 3
        Me.txtKeyword.BackColor = Color.WhiteSmoke
        Me.txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Whitespace-only text passes this check and searches for "" after the Trim below.
        If Len(txtKeyword.Text) < 1 Then
            Call NoResult()
            Exit Sub
        End If

        Dim searchfor As String
        ' Object, because the chosen field may turn it into a String or a Long.
        Dim keyword As Object = txtKeyword.Text.Trim

        ' Every field is an exact match, as in the quick item search of the main window.
        If Me.optItemName.Checked = True Then
            searchfor = "ItemName"
        ElseIf Me.optBarcode.Checked = True Then
            searchfor = "Barcode"
        ElseIf Me.optDescription.Checked = True Then
            searchfor = "Description"
        ElseIf Me.optSalesPrice.Checked = True Then
            ' Prices are stored as the text of a number, e.g. "12.50" is kept as "12.5".
            searchfor = "SalesPrice"
            ' Val reads only the leading number, so "12.50" becomes "12.5" and "abc" becomes "0".
            keyword = CStr(Val(keyword))
        ElseIf Me.optPurchasePrice.Checked = True Then
            searchfor = "PurchasePrice"
            keyword = CStr(Val(keyword))
        ElseIf Me.optVendor.Checked = True Then
            ' Items keep the vendor and category as ids; an unknown name gives "" and no match.
            searchfor = "VendorID"
            keyword = VendorNameToID(keyword)
        ElseIf Me.optCategory.Checked = True Then
            searchfor = "CategoryID"
            keyword = CategoryNameToID(keyword)
        ElseIf Me.optItemID.Checked = True Then
            searchfor = "id"
            ' Non-numeric text gives id 0.
            keyword = CLng(Val(keyword))
        Else
            ' With no option checked the search falls back to the item name.
            searchfor = "ItemName"
        End If

        Command.Parameters.Clear()
        Command.Parameters.AddWithValue("?", keyword)
        ' searchfor is always one of the fixed column names above, and only the keyword goes in as
        ' a parameter.
        SQLQuery("SELECT ID,ItemName,Barcode,Description,SalesPrice,PurchasePrice FROM items WHERE " & searchfor & " = ?", "items")
        Command.Parameters.Clear()

        If RecordCount("items") > 0 Then
            ' The columns are cleared so the bound table's columns replace any unbound ones
            ' UpdateGridHeader added after an empty search. UpdateGridHeader then titles them by
            ' position, which follows this SELECT's column order.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("items")
            Call UpdateGridHeader()
            ' This gives back the width NoResult took, since NoResult stopped the box 3 pixels
            ' short of the marker's left edge.
            txtKeyword.Width = NoResultFound.Right - txtKeyword.Left
            NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found  Items: " & RecordCount("items")
            LblCount.Visible = True
            txtKeyword.BackColor = Color.White
        Else
            ' If unbinding leaves no columns, UpdateGridHeader adds six unbound ones so the
            ' headers stay in view.
            GridResult.DataSource = Nothing
            Call UpdateGridHeader()
            Call NoResult()
            Me.txtKeyword.SelectAll()
            Me.txtKeyword.Focus()
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            LblCount.Visible = False
        End If

    End Sub

    Sub UpdateGridHeader()

        ' Indexes 0 to 5 below assume exactly six columns, either bound or added here.
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colItemName", "")
            GridResult.Columns.Add("colBarcode", "")
            GridResult.Columns.Add("colDescription", "")
            GridResult.Columns.Add("colSalesPrice", "")
            GridResult.Columns.Add("colPurchasePrice", "")
        End If

        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "Item Name"
        GridResult.Columns(2).HeaderText = "Barcode"
        GridResult.Columns(3).HeaderText = "Description"
        GridResult.Columns(4).HeaderText = "Sales Price"
        GridResult.Columns(5).HeaderText = "Purchase Price"

        GridResult.Columns(0).Width = 45
        GridResult.Columns(1).Width = 120
        GridResult.Columns(2).Width = 85
        GridResult.Columns(3).Width = 110
        GridResult.Columns(4).Width = 75
        GridResult.Columns(5).Width = 75

    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' Enter runs the search only while the keyword box has the focus, so Enter elsewhere in
        ' the form does nothing.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        ' This undoes NoResult's grey as soon as typing starts; the narrowed width stays until a
        ' search finds items.
        If txtKeyword.BackColor <> Color.White Then
            txtKeyword.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Items are opened and deleted by name (cell 1), as the main window's item grid does.
    ''' </summary>
    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        Dim SelectedItem As String

        Try
            ' Cell 1 holds ItemName. With no selected row this throws, and the click does nothing.
            SelectedItem = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogNewItem.EditRecord(SelectedItem)
    End Sub

    Private Sub btnDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteItem.Click
        Dim SelectedItem As String

        Try
            SelectedItem = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(1).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' DeleteItem asks for confirmation and removes the item with its quantities and attachments.
        If DeleteItem(SelectedItem) = True Then
            GridResult.Rows.Remove(GridResult.SelectedRows(0))
            ' Once the last result is gone, the edit and delete panel and the count are turned
            ' off, as after an empty search.
            If GridResult.Rows.Count < 1 Then
                PanelFunctions.Enabled = False
                LblCount.Visible = False
            End If
            MainForm.UpdateItems()
        End If
    End Sub

    Private Sub DialogFindItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LblDescription.Text = ModLanguage.SearchDescription
        btnUpdateDetails.Enabled = Permission.UpdateItems
        btnDeleteItem.Enabled = Permission.DeleteItems
    End Sub

End Class
