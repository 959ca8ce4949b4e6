#Region " Imports "

Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Tree
Imports DevComponents.AdvTree

#End Region

Partial Public Class FrmSalesInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, including the return from a dialog such as the customer search, so
    ''' the discount format and button states are refreshed each time the form regains focus.
    ''' </summary>
    Private Sub FrmSalesInv_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ActivatedEvent()
    End Sub

    Private Sub ActivatedEvent()
        ' Each activation reformats the discount box for display. While the box has focus it holds
        ' the bare value from PercentValue; when it loses focus it goes back to the ToPercentage
        ' form.
        txtDiscount.Text = ToPercentage(txtDiscount)
        UpdateButtons()

        'Set default cursor for main form
        My.Forms.MainForm.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Enables or disables the buttons based on the current condition
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateButtons()
        'Edit/Remove buttons
        If ListItems.Items.Count > 0 And ListItems.SelectedItems.Count > 0 Then
            btnEditItem.Enabled = True
            btnRemoveItem.Enabled = True
        Else
            btnEditItem.Enabled = False
            btnRemoveItem.Enabled = False
        End If

        'Warehouse and location select boxes
        If ListItems.Items.Count > 0 Then
            ComboWarehouse.Enabled = False
            ComboLocation.Enabled = False
        Else
            ComboWarehouse.Enabled = True
            ComboLocation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the search dialog
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolCustomerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolCustomerSearch.Click
        'Call frmInvCustomerSearch
        My.Forms.DialogFindCustomer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles code when a textbox got the focus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtBarcode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.GotFocus
        ' Makes Enter in the barcode box click btnAddFromBarcode. The lost-focus handler clears it
        ' again so Enter in other fields does not add items.
        AcceptButton = btnAddFromBarcode
    End Sub

    ''' <summary>
    ''' Handles code when a textbox lost the focus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtBarcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBarcode.LostFocus
        AcceptButton = Nothing
    End Sub
    Private Sub txtDiscount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.GotFocus
        txtDiscount.Text = PercentValue(txtDiscount.Text)
    End Sub

    ''' <summary>
    ''' Leaving the discount box restores its percentage format and recalculates the totals.
    ''' CalculateTotal runs before CalculateGrandTotal, the same order AddItem uses.
    ''' </summary>
    Private Sub txtDiscount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        txtDiscount.Text = ToPercentage(txtDiscount)
        CalculateTotal()

        CalculateGrandTotal()
    End Sub

    Private Sub txtBarcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBarcode.TextChanged
        ' Undoes the WhiteSmoke highlight that an invalid barcode sets as soon as the user starts
        ' typing. The check avoids reassigning the color on every keystroke.
        If txtBarcode.BackColor <> Color.White Then txtBarcode.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Adds one unit of the item whose barcode is typed. An empty box, or a barcode with no
    ''' matching row, falls through to the warning block. A match jumps to itemExist.
    ''' </summary>
    Private Sub btnAddFromBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFromBarcode.Click
        Dim ItemID As Single

        'Check if there is a valid barcode number
        'first check if the textbox contain at least one character
        'then check if an item exist with this barcode number
        If Len(txtBarcode.Text) >= 1 Then
            ' The trimmed barcode has its single quotes doubled before it goes into the string
            ' literal, so a barcode like O'Neil still forms a valid query.
            SQLQuery("SELECT * FROM items WHERE Barcode = '" & txtBarcode.Text.Trim.Replace("'", "''") & "'", "items")
            If recordcount("items") >= 1 Then
                GoTo itemExist
            End If
        End If

        'If the barcode is missing or is invalid then
        'set the width of the txtBarcode textbox
        txtBarcode.Width = 187
        'set the background color to whitesmoke
        txtBarcode.BackColor = Color.WhiteSmoke
        'set the focus on the textbox
        txtBarcode.Focus()

        'Make the message appear on screen
        InvalidBarcode.Flash()

        ' Leaves with the textbox narrowed, highlighted and focused and the warning flashing. The
        ' user can correct the barcode in place.
        Exit Sub

itemExist:
        '/// add this item with the given barcode to the grid

        'First hide the warning
        InvalidBarcode.Visible = False

        'Set the width of the textbox
        txtBarcode.Width = 210

        ' The id is taken from the barcode query's first row. AddItem then looks the item up again
        ' by id, with quantity 1 and the stored sales price.
        ItemID = RecordData("id", "items")
        Dim res As Boolean = AddItem(ItemID, 1)

        ' The barcode is cleared only when the item was really added. On a stock or active-status
        ' failure the text stays for the user to see.
        If res = True Then
            txtBarcode.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only after a row was added or merged and totals recalculated. Every early Exit
    ''' Function returns the default False. A row with the same item name is merged rather than
    ''' duplicated. List columns are fixed as 0 quantity, 1 name, 2 barcode, 3 tax label, 4 unit
    ''' price, 5 line total, and the merge branch relies on these indexes. NewPrice 0 means use the
    ''' stored SalesPrice.
    ''' </summary>
    Public Function AddItem(ByVal ItemID As Single, ByVal Qty As Long, Optional ByVal NewPrice As Double = 0) As Boolean
        Dim ItemName As String
        Dim Price As Double
        Dim TaxAmount As Double
        Dim SubTotal As Double
        Dim TaxName As String
        Dim TaxAmount2 As Double, SubTotal2 As Double
        Dim TaxName2 As String

        Dim TaxID As Single
        Dim index As Integer

        'Set the item id
        SQLQuery("SELECT * FROM items WHERE id = " & ItemID, "items")
        If recordcount("items") < 1 Then
            ' An unknown id shows an error and returns False without touching the list.
            ShowMsg("Item not found!", strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Function
        End If

        '// Check if the item is active

        If RecordData("IsActive", "items") <> 1 Then
            ' Any IsActive value other than 1 blocks the item.
            ItemName = RecordData("ItemName", "items")
            ShowMsg("The item '" & ItemName & "' is not active.", "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Function
        End If

        'Set TaxID to 0
        TaxID = 0

        'Check if the item exist in the listview
        index = FindListItem(RecordData("ItemName", "items"), 1, ListItems)
        If index = -1 Then
            '/// Add a new item

            '// Make sure there is no missing info
            '1- The desired Qty doesn't exis in the current warehouse/location

            'Check if Qty is available
            If IsAvailable(ItemID, Qty) = False Then
                Exit Function
            End If

            ' The quantity becomes the row's first column text. The remaining columns are appended
            ' in the fixed order above.
            Dim NewRow As New ListViewItem(Qty)
            NewRow.SubItems.Add(RecordData("ItemName", "items"))    'Item name
            NewRow.SubItems.Add(RecordData("Barcode", "items"))   'Barcode
            Dim TaxPercentage As String = 0

            'If TaxID = 0 then the total of the taxes=0
            TaxID = RecordData("TaxID", "items")
            ' A TaxID of 0 means untaxed. A TaxID whose taxes row is missing gets the same "None
            ' (0%)" label and keeps TaxPercentage at 0, so no tax is added.
            If TaxID = 0 Then
                NewRow.SubItems.Add("None (0%)")
                TaxPercentage = 0
            Else
                'Read the tax info
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                If recordcount3("taxes") < 1 Then
                    NewRow.SubItems.Add("None (0%)")
                Else    'there is a tax
                    TaxName = RecordData3("TaxName", "taxes")
                    TaxPercentage = RecordData3("Percentage", "taxes")
                    NewRow.SubItems.Add(TaxName & " (" & TaxPercentage & ")")
                End If
            End If

            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")    'salesprice
            Else
                'Add a new price for this item
                Price = NewPrice
            End If

            ' Tax is worked out per unit and then multiplied by the quantity. For example, a price
            ' of 10 with a percentage that PercentValue reads as 15 gives a tax of 1.5, and 3
            ' units give a line total of (10 + 1.5) * 3 = 34.5.
            TaxAmount = Price * PercentValue(TaxPercentage) / 100
            SubTotal = (Price + TaxAmount) * Qty

            NewRow.SubItems.Add(ConvertToCurrency(Price))                'SalesPrice
            NewRow.SubItems.Add(ConvertToCurrency(SubTotal))          'Total
            ListItems.Items.Add(NewRow)  'Add the new prices

            ' Adding the first row locks the warehouse and location boxes.
            UpdateButtons()
        Else
            'item found, then increment the Qty if possible

            '// Make sure there is no missing info
            '1- The desired Qty doesn't exis in the current warehouse/location

            'Check if Qty is available
            If IsAvailable(ItemID, CDbl(ListItems.Items(index).SubItems(0).Text) + Qty) = False Then
                Exit Function
            End If

            'Increment the Qty
            With ListItems.Items(index).SubItems(0)
                ' The quantity is bumped only after the stock check passes, so a refused merge
                ' leaves the row unchanged.
                .Text = (CDbl(.Text) + Qty)
            End With

            '// Change the taxes
            TaxID = RecordData("TaxID", "items")
            Dim TaxPercentage As String = 0
            If TaxID = 0 Then
                ListItems.Items(index).SubItems(3).Text = "None (0%)"
                TaxPercentage = 0
            Else
                'Read the tax info
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                If recordcount3("taxes") < 1 Then
                    ListItems.Items(index).SubItems(3).Text = "None (0%)"
                Else    'there is a tax
                    TaxName2 = RecordData3("TaxName", "taxes")
                    TaxPercentage = RecordData3("Percentage", "taxes")
                    ListItems.Items(index).SubItems(3).Text = TaxName2 & " (" & TaxPercentage & ")"
                End If
            End If

            ' The latest price, stored or given, replaces the row's price for every unit on the
            ' line, not only the added ones.
            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")    'salesprice
            Else
                'Add a new price for this item
                Price = NewPrice
            End If

            TaxAmount2 = Price * PercentValue(TaxPercentage) / 100
            ' The line total is recomputed from the full updated quantity in column 0. It uses the
            ' same per-unit tax formula as a new row.
            SubTotal2 = (Price + TaxAmount2) * CDbl(ListItems.Items(index).SubItems(0).Text)

            ListItems.Items(index).SubItems(4).Text = ConvertToCurrency(Price)                    'SalesPrice
            ListItems.Items(index).SubItems(5).Text = ConvertToCurrency(SubTotal2)              'Total
        End If

        'Calculate the total
        CalculateTotal()

        'Calculate the grand total
        CalculateGrandTotal()

        Return True
    End Function

    ''' <summary>
    ''' Items with IsService = 1 always pass. Other items pass only if an items_qty row for this
    ''' item in the selected warehouse and location has Qty at least the requested amount. On
    ''' failure a warning names the item when it can be read, and the function returns False.
    ''' </summary>
    Public Function IsAvailable(ByVal ItemID As Single, ByVal Qty As String) As Boolean
        '// Make sure there is no missing info
        '1- The desired Qty doesn't exis in the current warehouse/location
        'Check if the item belong to services
        Dim IsService As Double
        SQLQuery4("SELECT * FROM items WHERE id = " & ItemID, "items")
        IsService = RecordData4("IsService", "items")

        If IsService <> 1 Then    'if the desired item is not a service
            ' The warehouse and location ids are resolved from the combo boxes' displayed text. An
            ' empty or unmatched selection therefore depends on how those name-to-id helpers
            ' answer.
            SQLQuery4("SELECT * FROM items_qty WHERE ItemID = " & ItemID & " AND WarehouseID = " & WarehouseNameToID(ComboWarehouse.Text) & " AND LocationID = " & LocationNameToID(ComboLocation.Text, ComboWarehouse.Text) & " AND Qty >= " & Qty, "items_qty")
            If recordcount4("items_qty") > 0 Then
                Return True
            Else
                'check if the item has the same location, but with lower Qty
                Dim ItemName As String
                SQLQuery4("SELECT * FROM items WHERE id = " & ItemID, "items")
                If recordcount4("items") > 0 Then
                    ItemName = RecordData4("ItemName", "items")
                    ShowMsg("There is no enough items for the item '" & ItemName & "' in the current warehouse/location for this item. To add this item first increase the total number in the warehouse/location.", "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
                Else
                    ShowMsg("There is no enought items in the current warehouse/location for this item. To add this item first increase the total number in the warehouse/location.", "", MessageBoxIcon.Warning, MessageBoxButtons.OK, "", False, Nothing, False)
                End If
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fill the styles list
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillPaymentMethod()
        'Fill the methods only if they weren't added.
        'Note: methods could be added on form load and not a second time for speed.
        If ComboPaymentMethod.Items.Count < 1 Then FillList_PaymentMethod(ComboPaymentMethod)

        ' Selects the first method on every call, so any earlier choice in the box is reset.
        If ComboPaymentMethod.Items.Count > 0 Then
            ComboPaymentMethod.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Clears the shared edit and customer state so the next invoice opened does not inherit this
    ''' one's mode, invoice id or customer. The form then disposes itself.
    ''' </summary>
    Private Sub FrmSalesInv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Reset the editinvid value
        EditInvID = Nothing
        'Reset the editinvnum value
        EditInvNum = 0
        'Reset the InvCustomerID value
        InvCustomerID = Nothing
        'Reset the transfer effect
        NoItemsFlashCount = Nothing
        'reset EditMode
        EditMode = Nothing
        'set isformloaded
        IsFormLoaded = Nothing

        'Clear the form from the memory
        Dispose()
    End Sub

    Private Sub FrmSalesInv_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the Load form
        LoadMe()

        '// if the software theme is dark
        If appStyle = 0 Then
            'Change the style of the toolbar
            InvToolbar.Style = eDotNetBarStyle.Office2003
        Else    'light theme
            InvToolbar.Style = eDotNetBarStyle.Office2007
        End If

        'Get the previous window state
        Dim res As Integer
        ' Val turns unreadable text into 0, which is Normal. Only Normal (0) and Maximized (2) are
        ' applied; Minimized (1) or any other number leaves the designer's window state.
        res = Val(GetRegVar("InvWindowState", 2))
        If res = FormWindowState.Normal Or res = FormWindowState.Maximized Then
            Me.WindowState = res
        End If

        ' Adding item groups follows the user's permission.
        ToolAddGroupItems.Enabled = Permission.ItemGroupsAddToInv
        'Set the isformloaded to true
        IsFormLoaded = True
    End Sub

End Class
