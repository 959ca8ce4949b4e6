Imports System.IO

''' <summary>
''' Creates or updates one row of the items table from the dialog's fields, along with the item's
''' rows in items_qty and attachments, and shows the item's sales history. Callers open it either
''' with ShowDialog for a new item or through EditRecord, which loads an existing row, sets EditMode
''' and the Edit* fields, and then shows the form modally. ToolSave_Click then validates the fields
''' and writes either an INSERT or an UPDATE. After that, AddAttachments and UpdateQty rewrite the
''' child rows, and the main item list is refreshed. The picture and attachment contents are passed
''' as "?" parameters through the shared Command object, so the order of the SQL calls matters: each
''' statement uses whatever parameters Command holds at that moment.
''' </summary>
Public Class DialogNewItem

    ''' <summary>
    ''' True only between EditRecord and a reset by ToolNewInv_Click or FormClosing. It decides
    ''' between INSERT and UPDATE, and whether the name and barcode duplicate checks can skip the
    ''' item's own stored values.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim EditItemID As Single
    Dim EditItemName As String
    Dim EditItemBarcode As String

    ''' <summary>
    ''' Bytes of the last file picked through lnkChangePicture. A picture loaded from the database
    ''' in EditRecord is only shown, not copied here, so these bytes are written only after a new
    ''' file has been browsed.
    ''' </summary>
    Dim loadedPictureBytes() As Byte
    ''' <summary>
    ''' isPictureAttached says whether a picture should be stored with the item. isPictureChanged
    ''' says whether the edit path must rewrite the ItemPicture column at all.
    ''' </summary>
    Dim isPictureAttached As Boolean
    Dim isPictureChanged As Boolean

    ''' <summary>
    ''' Form size captured at the end of Load, after loadCustomFields has set the height.
    ''' selectToolItemInfo restores it when leaving the resizable order-history view.
    ''' </summary>
    Dim startupSize As Size
    ''' <summary>
    ''' Public, so code outside this class can replace its entries. AddAttachments writes every
    ''' entry it holds, each cast to Attachment.
    ''' </summary>
    Public Attachments As New ArrayList 'array contains attachments (each item is object of Attachment class)
    Public isAttachmentsChanged As Boolean

    'escape single quotes of a text value placed inside an SQL statement
    Private Function SqlText(ByVal value As String) As String
        ' Doubles every single quote so the value stays inside its quoted SQL literal, e.g. Kid's
        ' Toy becomes Kid''s Toy. Every text value concatenated into SQL in this class goes
        ' through it.
        Return Replace(value, "'", "''")
    End Function

    Private Sub DialogNewItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires again when a child dialog such as DialogNewItemQty closes. Refreshing
        ' here keeps the Update button in step with the quantity list that dialog may have
        ' changed.
        QtyButtons()

        'disable wait cursor
        MainForm.UseWaitCursor = False
    End Sub

    Private Sub DialogNewItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clears the edit state so a later showing of the same form starts in new-item mode.
        EditItemID = Nothing
        EditItemName = Nothing
        EditItemBarcode = Nothing
        EditMode = False
        Me.Dispose()
    End Sub

    Private Sub UpdateQty()
        ' Rebuilds the item's per-warehouse quantities from ListQty. It looks the item up by the
        ' name in txtItemName, so it must run after the item row has been inserted or updated.
        Dim ItemID As Single

        'get item id
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & SqlText(txtItemName.Text.Trim) & "'", "items")
        ItemID = RecordData("id", "items")

        'remove old records of item qty
        ExecuteSQL("DELETE FROM items_qty WHERE ItemID = " & ItemID)

        'add items qty in list
        If ListQty.Items.Count > 0 Then
            Dim i As Integer
            Dim Warehouse, Location As String
            Dim OpenQty, CurrentQty As Double
            For i = 0 To ListQty.Items.Count - 1
                'get warehouse/location ids
                Warehouse = WarehouseNameToID(ListQty.Items.Item(i).SubItems(0).Text)
                ' Columns are read by position: 0 warehouse name, 1 location name (resolved within
                ' that warehouse), 2 open quantity, 3 current quantity. For example, the row Main
                ' / Shelf A / 10 / 7 is inserted with the two looked-up IDs, OpenQty 10 and Qty 7.
                Location = LocationNameToID(ListQty.Items.Item(i).SubItems(1).Text, ListQty.Items.Item(i).SubItems(0).Text)
                OpenQty = ListQty.Items.Item(i).SubItems(2).Text
                CurrentQty = ListQty.Items.Item(i).SubItems(3).Text

                'insert item qty
                ExecuteSQL("INSERT INTO items_qty(ItemID,WarehouseID,LocationID,OpenQty,Qty) VALUES (" & ItemID & "," & Warehouse & "," & Location & "," & OpenQty & "," & CurrentQty & ")")
                Application.DoEvents()
            Next
        End If

    End Sub

    Private Sub ItemNameError()
        ' Switches back to the first tab so the name box, which sits above the tabs, and the
        ' flashing marker next to it are in view. The grey background stays until
        ' txtItemName_TextChanged resets it.
        TabItemDetails.SelectedTabIndex = 0
        txtItemName.BackColor = Color.WhiteSmoke
        EmptyItemName.Flash()
        txtItemName.Focus()
    End Sub

    Private Sub txtItemName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItemName.TextChanged
        If txtItemName.BackColor <> Color.White Then txtItemName.BackColor = Color.White
    End Sub

    'fill vendors, taxes, categories lists
    Private Sub FillLists()
        'fill vendors list
        If ComboVendor.Items.Count < 1 Then
            ' Each list is filled only while it is empty. EditRecord and Load both call FillLists,
            ' and this guard keeps the second call from adding the entries again.
            FillList_Vendors(ComboVendor, True, True)
        End If

        'fill taxes list
        If ComboTax.Items.Count < 1 Then
            FillList_Taxes(ComboTax, True)
        End If

        'fill categories list
        If ComboCategory.Items.Count < 1 Then
            FillList_Category(ComboCategory, True, True)
        End If
    End Sub

    Private Sub DialogNewItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'fill lists
        FillLists()

        'convert inputs to currency value
        ToCurrency(txtSalesPrice)
        ToCurrency(txtPurchasePrice)

        ToCurrency(LblPriceGrandTotal)

        'load custom fields
        ' loadCustomFields sets heights and places in the designer's pixels (font 6 x 13), so the
        ' form, which is scaled to its own font, is scaled back to them meanwhile.
        Dim factor As New SizeF(CurrentAutoScaleDimensions.Width / 6, CurrentAutoScaleDimensions.Height / 13)
        Scale(New SizeF(1 / factor.Width, 1 / factor.Height))
        loadCustomFields()
        Scale(factor)

        'set max length for inputs if database type is not the default one
        If dbType > 0 Then
            ' The designer limits these boxes to 255 characters. When dbType is not 0 they are
            ' raised to 500.
            txtBarcode.MaxLength = 500
            txtCustomField1.MaxLength = 500
            txtCustomField2.MaxLength = 500
            txtCustomField3.MaxLength = 500
            txtCustomField4.MaxLength = 500
        End If

        'change the toolbar style according to the application style
        If appStyle = 0 Then
            ' appStyle 0 selects the Office 2003 toolbar look; any other value selects Office
            ' 2007.
            InvToolbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Else
            InvToolbar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        End If

        'get start up size
        startupSize = Me.Size
    End Sub

    'load custom fields
    Private Sub loadCustomFields()
        ' Counts the custom fields shown so far. Each shown field moves into the next free slot:
        ' slot 1 at the left of row 124, slot 2 at the right of row 124, slot 3 at the left of row
        ' 152, slot 4 at the right of row 152.
        Dim visibleCustomFields As Integer

        Dim CustomField1Text As String = GetDBVar("customField1Text", "")
        Dim CustomField2Text As String = GetDBVar("customField2Text", "")
        Dim CustomField3Text As String = GetDBVar("customField3Text", "")
        Dim CustomField4Text As String = GetDBVar("customField4Text", "")

        ' Val turns a missing or non-numeric setting into 0. A field shows only when its label
        ' text is non-empty and its visible setting is exactly 1.
        Dim CustomField1Visible As Integer = Val(GetDBVar("customField1Visible", ""))
        Dim CustomField2Visible As Integer = Val(GetDBVar("customField2Visible", ""))
        Dim CustomField3Visible As Integer = Val(GetDBVar("customField3Visible", ""))
        Dim CustomField4Visible As Integer = Val(GetDBVar("customField4Visible", ""))

        'hide all custom fields
        HideCustomFields()

        ' Slot 2 and slot 3 positions as laid out before any field is moved.
        Dim slot2LblLocation As Point = LblCustomField2.Location
        Dim slot2TxtLocation As Point = txtCustomField2.Location
        Dim slot3LblLocation As Point = LblCustomField3.Location
        Dim slot3TxtLocation As Point = txtCustomField3.Location

        If CustomField1Text.Length > 0 And CustomField1Visible = 1 Then
            LblCustomField1.Show()
            txtCustomField1.Show()
            LblCustomField1.Text = CustomField1Text & " :"
            visibleCustomFields += 1
        End If

        If CustomField2Text.Length > 0 And CustomField2Visible = 1 Then
            LblCustomField2.Show()
            txtCustomField2.Show()
            LblCustomField2.Text = CustomField2Text & " :"

            'if no visible custom fields before then update this field location
            If visibleCustomFields < 1 Then
                ' For example, if only fields 2 and 4 are enabled, field 2 moves into slot 1 here.
                ' Field 4 then sees a count of 1 and moves into slot 2.
                LblCustomField2.Location = LblCustomField1.Location
                txtCustomField2.Location = txtCustomField1.Location
            End If
            visibleCustomFields += 1
        End If

        If CustomField3Text.Length > 0 And CustomField3Visible = 1 Then
            LblCustomField3.Show()
            txtCustomField3.Show()
            LblCustomField3.Text = CustomField3Text & " :"

            'if no visible custom fields before then update this field location
            If visibleCustomFields < 1 Then
                LblCustomField3.Location = LblCustomField1.Location
                txtCustomField3.Location = txtCustomField1.Location
            ElseIf visibleCustomFields = 1 Then
                LblCustomField3.Location = slot2LblLocation
                txtCustomField3.Location = slot2TxtLocation
            End If
            visibleCustomFields += 1
        End If

        If CustomField4Text.Length > 0 And CustomField4Visible = 1 Then
            LblCustomField4.Show()
            txtCustomField4.Show()
            LblCustomField4.Text = CustomField4Text & " :"

            'if no visible custom fields before then update this field location
            If visibleCustomFields < 1 Then
                LblCustomField4.Location = LblCustomField1.Location
                txtCustomField4.Location = txtCustomField1.Location
            ElseIf visibleCustomFields = 1 Then
                LblCustomField4.Location = slot2LblLocation
                txtCustomField4.Location = slot2TxtLocation
            ElseIf visibleCustomFields = 2 Then
                LblCustomField4.Location = slot3LblLocation
                txtCustomField4.Location = slot3TxtLocation
            End If

            visibleCustomFields += 1
        End If

        ' Heights by count: none gives 478, one or two give 506, three or four give 534.
        If visibleCustomFields > 2 Then
            Me.Height = 534
            'update position for some fields
            If visibleCustomFields = 3 Then
                ' With exactly three fields, the right half of row 152 is free. The stock-level
                ' and warranty inputs move up one row to fill it. With four fields, slot 4
                ' occupies that spot, so they stay where they are.
                LblSMinStockLevel.Top = 155
                LblSWarrantyReturns.Top = 182
                InputMinStockLevel.Top = 152
                InputWarrantyReturns.Top = 180
            End If
        Else
            If visibleCustomFields > 0 Then
                Me.Height = 506
            Else
                Me.Height = 478
            End If
        End If

    End Sub

    Private Sub HideCustomFields()
        LblCustomField1.Hide()
        LblCustomField2.Hide()
        LblCustomField3.Hide()
        LblCustomField4.Hide()
        txtCustomField1.Hide()
        txtCustomField2.Hide()
        txtCustomField3.Hide()
        txtCustomField4.Hide()
    End Sub

    ''' <summary>
    ''' Entry point for editing. It loads the row whose ItemName matches exactly, fills every
    ''' control, then shows the form modally. If no row matches, it reports the error and disposes
    ''' the form without showing it.
    ''' </summary>
    Public Sub EditRecord(ByVal ItemName As String)
        SQLQuery("SELECT * FROM items WHERE ItemName = '" & SqlText(ItemName) & "'", "items")
        If RecordCount("items") < 1 Then
            MainForm.UseWaitCursor = False
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Me.Dispose()
            Exit Sub
        End If

        'fill lists
        FillLists()

        ' RecordData reads from the result SQLQuery just loaded under the name "items". These
        ' reads must come before any other query reuses that name.
        EditItemID = RecordData("id", "items") 'remember item id
        EditItemName = RecordData("ItemName", "items")
        EditItemBarcode = RecordData("Barcode", "items")

        'fill items info
        txtItemName.Text = RecordData("ItemName", "items")
        txtDescription.Text = RecordData("Description", "items")
        txtBarcode.Text = RecordData("Barcode", "items")
        txtSalesPrice.Value = RecordData("SalesPrice", "items")
        txtPurchasePrice.Value = RecordData("PurchasePrice", "items")

        ComboVendor.Text = VendorIDToName(RecordData("VendorID", "items"))
        ComboCategory.Text = CategoryIDToName(RecordData("CategoryID", "items"))
        ComboSubCategory.Text = SubCategoryIDToName(RecordData("SubCategoryID", "items"))
        ComboTax.Text = TaxIDToName(RecordData("TaxID", "items"))

        'custom fields
        txtCustomField1.Text = RecordData("customfield1", "items")
        txtCustomField2.Text = RecordData("customfield2", "items")
        txtCustomField3.Text = RecordData("customfield3", "items")
        txtCustomField4.Text = RecordData("customfield4", "items")

        ' An empty stored ExpireDate leaves the date unset and its check box cleared.
        ' ToolSave_Click then writes the date as an empty string.
        If Len(RecordData("ExpireDate", "items")) > 0 Then
            InputExpireDate.Value = RecordData("ExpireDate", "items")
            InputExpireDate.LockUpdateChecked = True
        Else
            InputExpireDate.Value = Nothing
            InputExpireDate.LockUpdateChecked = False
        End If

        'load min stock level
        If RecordData("MinStockLevel", "items") >= 0 Then
            InputMinStockLevel.Value = RecordData("MinStockLevel", "items")
        Else
            InputMinStockLevel.Text = Nothing
        End If

        'load warranty returns
        If RecordData("WarrantyReturns", "items") >= 0 Then
            InputWarrantyReturns.Value = RecordData("WarrantyReturns", "items")
        Else
            InputWarrantyReturns.Text = Nothing
        End If


        'set type
        If RecordData("IsService", "items") = 0 Then
            chkProduct.Checked = True
        Else
            chkService.Checked = True
        End If

        ' IsActive 0 means deactivated, which is the inverse of the check box.
        If RecordData("IsActive", "items") = 0 Then
            chkDeactivate.Checked = True
        Else
            chkDeactivate.Checked = False
        End If

        'load items qty
        SQLQuery2("SELECT * FROM items_qty WHERE ItemID = " & EditItemID, "items_qty")
        If RecordCount2("items_qty") > 0 Then
            Dim i As Integer
            Dim listItem As ListViewItem
            For i = 0 To RecordCount2("items_qty") - 1
                ' The list holds names, not IDs. UpdateQty converts them back to IDs when saving.
                listItem = New ListViewItem(WarehouseIDToName(DS2.Tables("items_qty").Rows(i)("WarehouseID")))
                listItem.SubItems.Add(LocationIDToName(DS2.Tables("items_qty").Rows(i)("LocationID")))
                listItem.SubItems.Add(DS2.Tables("items_qty").Rows(i)("OpenQty"))
                listItem.SubItems.Add(DS2.Tables("items_qty").Rows(i)("Qty"))
                ListQty.Items.Add(listItem)
                Application.DoEvents()
            Next
        End If

        'load item picture
        Dim PictureData As Object = RecordDataObj("ItemPicture", "items")
        ' Shows the stored picture but leaves loadedPictureBytes untouched. While isPictureChanged
        ' stays False, the picture column is never rewritten, so the stored bytes are kept.
        If PictureData IsNot Nothing And PictureData IsNot DBNull.Value Then
            Dim pic() As Byte
            Dim ms As MemoryStream

            pic = PictureData
            ms = New MemoryStream(pic)

            picItemPicture.BackgroundImage = Bitmap.FromStream(ms)
            lnkDeletePicture.Enabled = True
            isPictureAttached = True
        Else
            lnkDeletePicture.Enabled = False
            isPictureAttached = False
        End If

        'load attachments
        loadAttachments(EditItemID)

        ' The product/service type is fixed once an item exists. Only ToolNewInv_Click re-enables
        ' these radios.
        chkProduct.Enabled = False
        chkService.Enabled = False

        EditMode = True
        Me.Text = "Update Item Information (" & ItemName & ")"
        ToolSave.Text = "Update"

        'show form
        Try
            ' Errors raised while the modal dialog runs are discarded here.
            Me.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub chkService_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkService.CheckedChanged
        If chkService.Checked = True Then
            ' The two boxes act as a radio pair, so each handler reacts only to its own box
            ' becoming checked. A service has no per-warehouse quantities, so the quantity tab is
            ' hidden.
            TabQty.Visible = False 'hide qty tab
        End If
    End Sub

    Private Sub chkProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProduct.CheckedChanged
        If chkProduct.Checked = True Then
            TabQty.Visible = True 'show qty tab
        End If
    End Sub

    Private Sub ComboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCategory.SelectedIndexChanged
        If Len(ComboCategory.Text) > 0 Then
            'fill item's subcategories
            FillList_SubCategory(ComboSubCategory, ComboCategory.Text, True, True)
        End If
    End Sub

    Private Sub btnNewQty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewQty.Click
        DialogNewItemQty.ShowDialog()
    End Sub

    Private Sub btnEditQty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditQty.Click
        ' The button is enabled only while a row is selected (see QtyButtons). The row's index is
        ' passed to DialogNewItemQty so it can edit that entry in place.
        If ListQty.SelectedItems(0).Index >= 0 Then DialogNewItemQty.UpdateItem(ListQty.SelectedItems(0).Index)
    End Sub

    Private Sub ListQty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListQty.SelectedIndexChanged
        QtyButtons()
    End Sub

    Private Sub QtyButtons()
        'update and delete buttons
        On Error GoTo L0
        Dim SelectedItem As Integer = ListQty.SelectedItems(0).Index
        If SelectedItem >= 0 Then
            If btnEditQty.Enabled = False Then btnEditQty.Enabled = True
        Else
L0:     If btnEditQty.Enabled = True Then btnEditQty.Enabled = False
        End If
    End Sub

    Private Sub txtBarcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        If txtBarcode.BackColor <> Color.White Then txtBarcode.BackColor = Color.White
    End Sub

    Private Sub ToolOrderHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolOrderHistory.Click
        ' History is loaded only in edit mode. For a new item the panel shows whatever the grid
        ' and totals last held.
        Me.UseWaitCursor = True

        Dim TotalSoldQty As Single
        Dim PriceGrandTotal As Double
        If EditMode = True Then
            'clear grid of order history
            GridOrderHistory.Rows.Clear()

            ' Each sales_items row gives quantity and prices. Its InvID is then looked up in sales
            ' for the invoice date and number, using a separate query slot so the outer loop's DS4
            ' rows are not replaced.
            SQLQuery4("SELECT * FROM sales_items WHERE ItemID = " & EditItemID, "sales_items")
            If RecordCount4("sales_items") > 0 Then
                Dim i As Integer
                Dim SaleID, SoldQty As Single
                Dim UnitPrice, TaxRate, TotalPrice As String
                Dim InvoiceDate, InvoiceNum As String
                For i = 0 To DS4.Tables("sales_items").Rows.Count - 1
                    InvoiceDate = Nothing
                    InvoiceNum = Nothing

                    SaleID = DS4.Tables("sales_items").Rows.Item(i)("InvID")
                    SoldQty = DS4.Tables("sales_items").Rows.Item(i)("Qty")
                    UnitPrice = DS4.Tables("sales_items").Rows.Item(i)("Price").ToString
                    TaxRate = DS4.Tables("sales_items").Rows.Item(i)("TaxRate").ToString
                    TotalPrice = DS4.Tables("sales_items").Rows.Item(i)("Total").ToString

                    SQLQuery5("SELECT * FROM sales WHERE id = " & SaleID, "sales")
                    If RecordCount5("sales") > 0 Then
                        InvoiceDate = RecordData5("InvDate", "sales")
                        InvoiceNum = RecordData5("InvNum", "sales")
                    End If

                    ' Running totals. For example, rows with quantities 3 and 2 and totals 30 and
                    ' 20 give a sold quantity of 5 and a grand total of 50.
                    TotalSoldQty += SoldQty
                    PriceGrandTotal = PriceGrandTotal + CDbl(TotalPrice)

                    Dim arraySoldItem() As String = {InvoiceDate, InvoiceNum, CStr(SoldQty), ConvertToCurrency(UnitPrice), TaxRate, ConvertToCurrency(TotalPrice)}
                    GridOrderHistory.Rows.Add(arraySoldItem)
                    Application.DoEvents()
                Next
            End If
            LblTotalSoldQty.Text = CStr(TotalSoldQty)
            LblPriceGrandTotal.Text = ConvertToCurrency(PriceGrandTotal)
        End If

        ToolOrderHistory.Checked = True
        ToolItemInfo.Checked = False
        ' Mono does not anchor a hidden panel when the form is resized: it takes the shown panel's place.
        panelOrderHistory.Show()
        If panelItemInfo.Visible Then panelOrderHistory.Bounds = panelItemInfo.Bounds
        panelItemInfo.Hide()
        ' The history view may be resized and maximized. selectToolItemInfo puts back the fixed
        ' style and startupSize.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True

        Me.UseWaitCursor = False
    End Sub

    Private Sub ToolItemInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolItemInfo.Click
        selectToolItemInfo()
    End Sub

    'when clicking on item info in toolbar or new item toolbar button
    Private Sub selectToolItemInfo()
        ToolItemInfo.Checked = True
        ToolOrderHistory.Checked = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False

        ' The window state is reset before the size is restored, since a maximized window would
        ' otherwise keep its maximized bounds.
        Me.WindowState = FormWindowState.Normal
        Me.Size = startupSize

        panelItemInfo.Show()
        panelOrderHistory.Hide()
    End Sub

    ''' <summary>
    ''' Validates the fields in order (name present, name unique, barcode unique, price check) and
    ''' stops at the first failure. It then builds the column values and inserts or updates the
    ''' item, and finally rewrites attachments and quantities.
    ''' </summary>
    Private Sub ToolSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolSave.Click
        Dim result As DialogResult

        'check for item name
        If Len(txtItemName.Text.Trim) < 1 Then
            'display error message
            ItemNameError()
            Exit Sub
        End If

        'check for item name in database
        If EditMode = False OrElse (EditMode = True And txtItemName.Text.Trim <> EditItemName) Then
            'compare name with existed items
            SQLQuery("SELECT * FROM items WHERE ItemName = '" & SqlText(txtItemName.Text.Trim) & "'", "items")
            If RecordCount("items") > 0 Then
                ShowMsg("Item name is already exists.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                ItemNameError()
                Exit Sub
            End If
        End If

        'check for existing barcode
        If Len(txtBarcode.Text.Trim) >= 1 Then
            'barcode is typed
            'check for existing barcode

            If EditMode = False OrElse (EditMode = True And txtBarcode.Text.Trim <> EditItemBarcode) Then
                'compare barcode with existed items
                SQLQuery("SELECT * FROM items WHERE Barcode = '" & SqlText(txtBarcode.Text.Trim) & "'", "items")

                If RecordCount("items") > 0 Then
                    ShowMsg("Barcode is already exists.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)

                    txtBarcode.BackColor = Color.WhiteSmoke
                    txtBarcode.Focus()
                    ExistedFieldBarcode.Flash()

                    Exit Sub
                End If
            End If

        End If

        ' Val compares the two numeric values. For example, purchase 12 against sales 10 asks for
        ' confirmation, and Cancel stops the save.
        If Val(txtPurchasePrice.Value) > Val(txtSalesPrice.Value) Then result = ShowMsg("Sales price is less than purchase price. Continue?", "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False) : If result <> DialogResult.OK Then Exit Sub

        'get elements ids
        Dim TaxID As String = TaxNameToID(ComboTax.Text)
        Dim CategoryID As String = CategoryNameToID(ComboCategory.Text)
        Dim SubCategoryID As String = SubCategoryNameToID(ComboSubCategory.Text, ComboCategory.Text)
        Dim VendorID As String = VendorNameToID(ComboVendor.Text)
        ' CheckValue is "1" for a service and "0" for a product, following the
        ' CheckValueChecked/Unchecked settings of the radio.
        Dim IsService As String = chkService.CheckValue

        'create expire date if specified
        Dim ExpireDate As String
        ' The text date is stored only when the date's check box is on and a value is set.
        ' Otherwise it is an empty string.
        If InputExpireDate.LockUpdateChecked = True Then
            If InputExpireDate.IsEmpty = False Then
                ExpireDate = InputExpireDate.Value
            Else
                ExpireDate = ""
            End If
        Else
            ExpireDate = ""
        End If

        '
        Dim IsActive As String
        If chkDeactivate.Checked = False Then
            IsActive = 1
        Else
            IsActive = 0
        End If

        '
        Dim MinStockLevel As Integer
        If InputMinStockLevel.IsEmpty = False Then
            MinStockLevel = InputMinStockLevel.Value
        Else
            MinStockLevel = 0
        End If

        Dim WarrantyReturns As Integer
        If InputWarrantyReturns.IsEmpty = False Then
            WarrantyReturns = InputWarrantyReturns.Value
        Else
            WarrantyReturns = 0
        End If

        ' The picture parameter is set before any SQL runs. It is consumed by the "?" in the
        ' INSERT, or in the edit path by the picture UPDATE. AddAttachments clears
        ' Command.Parameters, so both of those statements must run before it.
        Command.Parameters.Clear()
        If isPictureAttached = True Then
            Command.Parameters.AddWithValue("ItemPicture", loadedPictureBytes)
        ElseIf dbType = DatabaseProvider.MS_ACCESS Then
            Command.Parameters.AddWithValue("ItemPicture", DBNull.Value)
        Else
            Command.Parameters.AddWithValue("ItemPicture", Nothing)
        End If

        Dim ExpireDateValue As Integer
        If InputExpireDate.LockUpdateChecked = True AndAlso InputExpireDate.IsEmpty = False Then
            ' Numeric form of the expiry date, taken from its date part only. It is 0 when no date
            ' is set.
            ExpireDateValue = GetDateValue(InputExpireDate.Value.Date)
        Else
            ExpireDateValue = 0
        End If

        If EditMode = False Then
            'if not registered then check for record count
            If IsRegistered = False Then
                SQLQuery4("SELECT * FROM items", "items")
                If RecordCount4("items") >= 100 Then
                    DialogUR.Action = "Items"
                    DialogUR.ShowDialog()
                    Exit Sub
                End If
            End If

            'insert record in items information table
            ExecuteSQL("INSERT INTO items(ItemName,Description,Barcode,SalesPrice,PurchasePrice,TaxID,CategoryID,SubCategoryID,VendorID,MinStockLevel,WarrantyReturns,IsService,ExpireDate,Qty,IsActive,ExpireDateValue,customfield1,customfield2,customfield3,customfield4" & IIf(isPictureAttached = True, ",ItemPicture", Nothing) & ") VALUES ('" & SqlText(txtItemName.Text.Trim) & "','" & SqlText(txtDescription.Text) & "','" & SqlText(txtBarcode.Text) & "','" & txtSalesPrice.Value & "','" & txtPurchasePrice.Value & "','" & TaxID & "','" & CategoryID & "','" & SubCategoryID & "','" & VendorID & "'," & MinStockLevel & "," & WarrantyReturns & "," & IsService & ",'" & ExpireDate & "',''," & IsActive & "," & ExpireDateValue & ",'" & SqlText(txtCustomField1.Text) & "','" & SqlText(txtCustomField2.Text) & "','" & SqlText(txtCustomField3.Text) & "','" & SqlText(txtCustomField4.Text) & "'" & IIf(isPictureAttached = True, ",?", Nothing) & ")")

            'log event
            AddLogEvent("New item was added (Item name: " & txtItemName.Text.Trim & ")", LogIcon.Information)

            'save attachments
            AddAttachments()

            'update items qty
            UpdateQty()

            'update items list
            MainForm.UpdateItems()

            'ask if the user would like to add another item
            result = ShowMsg("Item has been added successfully." & vbCrLf & "Would you like to add another item?", "", MessageBoxIcon.Information, MessageBoxButtons.OKCancel, "", False, Nothing, False)
            ' OK keeps the dialog open with cleared fields for another new item. Cancel closes it.
            If result = DialogResult.OK Then
                clearAll()
            Else
                Me.Dispose()
            End If

        Else
            'update record
            ExecuteSQL("UPDATE items SET ItemName = '" & SqlText(txtItemName.Text.Trim) & "', Description = '" & SqlText(txtDescription.Text) & "', Barcode = '" & SqlText(txtBarcode.Text) & "', VendorID = '" & VendorID & "', SalesPrice = '" & txtSalesPrice.Value & "', PurchasePrice = '" & txtPurchasePrice.Value & "', CategoryID = '" & CategoryID & "', SubCategoryID = '" & SubCategoryID & "', TaxID = '" & TaxID & "', ExpireDate = '" & ExpireDate & "', IsService = " & IsService & ", MinStockLevel = " & MinStockLevel & ", WarrantyReturns = " & WarrantyReturns & ", IsActive = " & IsActive & ", ExpireDateValue = " & ExpireDateValue & ", customfield1 = '" & SqlText(txtCustomField1.Text) & "', customfield2 = '" & SqlText(txtCustomField2.Text) & "', customfield3 = '" & SqlText(txtCustomField3.Text) & "', customfield4 = '" & SqlText(txtCustomField4.Text) & "'" & " WHERE id = " & EditItemID)

            'log event
            AddLogEvent("Item information updated (Item name: " & txtItemName.Text.Trim & ")", LogIcon.Information)

            'check if the item picture was changed
            If isPictureChanged = True Then
                'update item picture
                ExecuteSQL("UPDATE items SET ItemPicture = ? WHERE id = " & EditItemID)
                ' Runs only after Browse or Delete. It writes the new bytes, or the empty value
                ' when the picture was deleted.
                AddLogEvent("The item (" & txtItemName.Text.Trim & ") picture was updated.", LogIcon.Information)
            End If

            'save attachments
            AddAttachments(EditItemID)

            'update items qty
            UpdateQty()

            'update items list
            MainForm.UpdateItems()

            Me.Dispose()
        End If


    End Sub

    'add Attachments to database
    ' ItemID - ID of item
    Private Sub AddAttachments(Optional ByVal ItemID As Single = 0)
        'if no ID of item specified then get it
        If ItemID = 0 Then
            ' With no ID given, the newest row (highest id) is taken as the item just inserted.
            SQLQuery5("SELECT * FROM items Order By id DESC", "items")
            If RecordCount5("items") < 1 Then Exit Sub
            ItemID = RecordData5("id", "items")
        End If

        'editMode do not insert new entries, so delete all and reinsert them
        If EditMode = False Or isAttachmentsChanged = True Then
            'remove old attachments
            ExecuteSQL("DELETE FROM attachments WHERE DocID = " & ItemID & " AND DocType = 0")

            'add attachments
            If Attachments.Count > 0 Then
                Dim attachment As New Attachment
                Dim i As Integer
                For i = 0 To Attachments.Count - 1
                    attachment = New Attachment
                    attachment = Attachments(i)

                    ' Parameters are cleared for each row, so each INSERT binds only its own
                    ' contents to the "?".
                    Command.Parameters.Clear()
                    Command.Parameters.AddWithValue("contents", attachment.Contents)

                    ExecuteSQL("INSERT INTO attachments(DocID,DocType,name,contents) VALUES (" & ItemID & ",0,'" & SqlText(attachment.Name) & "',?)")
                    Application.DoEvents()
                Next
            End If
        End If
    End Sub

    'reset all fields for adding new item
    Private Sub clearAll()
        ' Resets every input to a new-item state but leaves EditMode and the Edit* fields alone.
        ' ToolNewInv_Click resets those separately.
        txtItemName.Clear()
        txtDescription.Clear()
        txtBarcode.Clear()

        txtCustomField1.Clear()
        txtCustomField2.Clear()
        txtCustomField3.Clear()
        txtCustomField4.Clear()

        txtSalesPrice.Value = 0
        txtPurchasePrice.Value = 0

        ' Selecting index 0 assumes each list already holds at least one entry, which FillLists
        ' provides at load.
        ComboVendor.SelectedIndex = 0
        ComboCategory.SelectedIndex = 0
        ComboSubCategory.SelectedIndex = 0
        ComboTax.SelectedIndex = 0

        InputExpireDate.Value = Nothing
        InputExpireDate.LockUpdateChecked = False

        chkProduct.Checked = True

        InputMinStockLevel.Value = 0
        InputWarrantyReturns.Value = 0

        ListQty.Items.Clear()

        Attachments.Clear()

        picItemPicture.BackgroundImage = Nothing
        lnkDeletePicture.Enabled = False
        isPictureAttached = False
        isPictureChanged = False

        isAttachmentsChanged = False

        selectToolItemInfo() 'select tool item info

        txtItemName.Focus()
    End Sub

    Private Sub ToolClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolClose.Click
        Me.Dispose()
    End Sub

    Private Sub ToolNewInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolNewInv.Click
        Dim result As DialogResult

        ' Confirms before discarding unsaved input. Only on OK is the form switched back to
        ' new-item mode.
        result = ShowMsg("Any change will be lost." & vbCrLf & "Are you sure?", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If result = DialogResult.OK Then
            clearAll()

            chkProduct.Enabled = True
            chkService.Enabled = True

            EditItemID = Nothing
            EditItemName = Nothing
            EditItemBarcode = Nothing
            EditMode = False
            ToolSave.Text = "Save"
            ToolAttachments.Text = "Attachments"
            Me.Text = "New Item"
        End If
    End Sub

    Private Sub lnkChangePicture_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChangePicture.LinkClicked
        'prompt the user to choose item's picture
        Try
            Dim ofd As New OpenFileDialog()
            ofd.Title = "Picture"
            ofd.Filter = "Image|*.jpg;*.jpeg;*.bmp;*.gif;*.png|JPEG (*.JPG;*.JPEG)|*.jpg;*.jpeg|BMP (*.BMP)|*.bmp|GIF (*.gif)|*.gif|PNG (*.png)|*.png"
            ofd.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so the current picture and flags stay as
            ' they were.
            If ofd.FileName.Length > 0 Then
                'load item picture
                Dim newPicture As Image = Bitmap.FromFile(ofd.FileName)
                loadedPictureBytes = LoadFileBytes(ofd.FileName)

                picItemPicture.BackgroundImage = newPicture
                lnkDeletePicture.Enabled = True
                isPictureAttached = True
                isPictureChanged = True
            End If
        Catch ex As Exception
            ShowMsg(ex.Message, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
        End Try
    End Sub

    Private Sub lnkDeletePicture_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDeletePicture.LinkClicked
        Dim result As DialogResult = MsgBox("Are you sure?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Delete Item Picture")
        If result = DialogResult.Yes Then
            'remove picture
            picItemPicture.BackgroundImage = Nothing
            lnkDeletePicture.Enabled = False
            isPictureAttached = False
            ' The deletion is marked as a change, so an edit save rewrites the picture column with
            ' the empty value.
            isPictureChanged = True
        End If
    End Sub

    'attachments
    Private Sub ToolAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolAttachments.Click
        ' Opens the shared attachments dialog for item documents. The attachments it works with
        ' are the ones held in this form's Attachments list.
        DialogAttachments.Begin(DialogAttachments.DocTypeEnum.ItemDoc)
    End Sub

    'load items attachments
    ' ItemID - ID of item
    Private Sub loadAttachments(ByVal ItemID As Single)
        'clear attachments list
        Attachments.Clear()

        SQLQuery2("SELECT * FROM attachments WHERE DocID = " & ItemID & " AND DocType = 0", "attachments")
        Dim count As Integer
        If RecordCount2("attachments") > 0 Then
            'create instances of Attachment class for each items
            Dim attachmentObj As New Attachment
            Dim i As Integer
            count = DS2.Tables("attachments").Rows.Count
            For i = 0 To count - 1
                attachmentObj = New Attachment(DS2.Tables("attachments").Rows(i)("name").ToString, CType(DS2.Tables("attachments").Rows(i)("contents"), Byte()))
                Attachments.Add(attachmentObj)
                Application.DoEvents()
            Next
        End If

        'set attachments tool text
        If count > 0 Then ToolAttachments.Text = "Attachments (" & count & ")"
    End Sub
End Class
