''' <summary>
''' Runs in two modes: a new group, or an existing one loaded by EditRecord, which shows the dialog
''' itself. List rows keep Qty, item name, tax text, sales price and line total in columns 0 to 4.
''' CalculateTotal and btnSave_Click read columns 0, 1, 3 and 4 back by index, so the column order
''' must stay fixed.
''' </summary>
Public Class DialogNewItemGroup
    ''' <summary>
    ''' False means a new group; only EditRecord sets it to True. It switches the save from INSERT
    ''' to UPDATE and turns off the close prompt.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Id of the group loaded by EditRecord, used as the UPDATE key and as the GroupID when the
    ''' child rows are replaced.
    ''' </summary>
    Dim EditGroupID As Single
    ''' <summary>
    ''' Name passed to EditRecord; on save, an unchanged trimmed name skips the duplicate-name
    ''' check.
    ''' </summary>
    Dim EditGroupName As String
    ''' <summary>
    ''' Set on the save path just before Dispose, so the closing handler does not ask for
    ''' confirmation.
    ''' </summary>
    Dim IsSaved As Boolean
    ''' <summary>
    ''' The prompt appears only for a new, unsaved group that already has rows; answering Cancel
    ''' keeps the form open.
    ''' </summary>
    Private Sub DialogNewItemGroup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsSaved = False And EditMode = False And ListItems.Items.Count > 0 Then
            If ShowMsg("Are you sure you want to cancel the current group items?", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Every close releases the form instance, including closes caused by the Dispose calls in
        ' the button handlers.
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Must be called on a form that is not yet shown, because it fills the list, switches to edit
    ''' mode and then calls ShowDialog itself.
    ''' </summary>
    Sub EditRecord(ByVal GroupName As String)
        Dim GID As Single
        ' Doubling single quotes keeps a name with an apostrophe inside the SQL string literal.
        SQLQuery("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(GroupName, "'", "''") & "'", "itemgroups")
        ' With no matching group, the form is released without ever being shown.
        If RecordCount("itemgroups") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End If
        ' The id and name come from the first matching row.
        GID = RecordData("id", "itemgroups")
        Me.txtGroupName.Text = RecordData("GroupName", "itemgroups")
        SQLQuery2("SELECT * FROM itemgroups_items WHERE GroupID = '" & GID & "'", "itemgroups_items")
        Dim ItemCount As Single = RecordCount2("itemgroups_items")
        If ItemCount > 0 Then
            Dim lvi As New ListViewItem
            Dim ItemID As Single
            Dim ItemName, Price, Tax, TotalPrice As String
            Dim TaxAmount As Double
            Dim Qty As Double
            Dim TaxStrForm As String
            Dim TaxID As String
            ' Rows are read from the DS2 table that SQLQuery2 just filled.
            For xx As Double = 0 To ItemCount - 1
                ItemID = DS2.Tables("itemgroups_items").Rows(xx)("ItemID")
                ItemName = ItemIDToName(ItemID)
                Qty = DS2.Tables("itemgroups_items").Rows(xx)("Qty")
                lvi = New ListViewItem(Qty)
                lvi.SubItems.Add(ItemName)
                'Get the tax percentage
                SQLQuery3("SELECT * FROM items WHERE id = " & ItemID, "items")
                ' A missing item or a TaxID of 0 shows "None (0%)"; a TaxID with no tax row gives
                ' zero tax and an empty tax cell.
                If RecordCount3("items") > 0 Then
                    TaxID = RecordData3("TaxID", "items")
                    If TaxID = 0 Then
                        Tax = 0
                        TaxStrForm = "None (0%)"
                    Else
                        SQLQuery4("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                        If RecordCount4("taxes") > 0 Then
                            Tax = RecordData4("Percentage", "taxes")
                            TaxStrForm = RecordData4("TaxName", "taxes") & " (" & RecordData4("Percentage", "taxes") & ")"
                        Else
                            Tax = 0
                            TaxStrForm = Nothing
                        End If
                    End If
                Else
                    Tax = 0
                    TaxStrForm = "None (0%)"
                End If
                ' The price is the one stored with the group row, not the item's current
                ' SalesPrice, but the tax rate is the item's current rate.
                Price = DS2.Tables("itemgroups_items").Rows(xx)("Price")
                ' If PercentValue yields 15 and Price is 20, TaxAmount is 3, and a Qty of 2 gives
                ' a TotalPrice of 46.
                TaxAmount = (Price * PercentValue(Tax)) / 100
                TotalPrice = (Val(Price) + TaxAmount) * Qty
                lvi.SubItems.Add(TaxStrForm)
                lvi.SubItems.Add(ConvertToCurrency(Price))
                lvi.SubItems.Add(ConvertToCurrency(TotalPrice))
                Me.ListItems.Items.Add(lvi)
                Application.DoEvents()
            Next
        End If
        ' The grand total shown is the stored TotalPrice and is not summed from the rows; it is
        ' recalculated only after a later add or remove.
        LblTotal.Text = ConvertToCurrency(RecordData("TotalPrice", "itemgroups"))
        EditGroupID = GID
        EditGroupName = GroupName
        ' The mode fields are set before ShowDialog so the save and closing handlers see edit
        ' mode.
        EditMode = True
        Me.Text = "Update Group Items"
        LblTitle.Text = Me.Text
        LblDescription.Text = "Group Name: " & GroupName
        Me.ShowDialog()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub btnRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveItem.Click
        ' This relies on the button being enabled only while a row is selected, which
        ' UpdateButtons enforces.
        Me.ListItems.Items(Me.ListItems.SelectedItems(0).Index).Remove()
        CalculateTotal()
    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItem.Click
        DialogInvItemSearch.FindItem(1)
    End Sub
    ''' <summary>
    ''' A NewPrice of 0 means "use the item's SalesPrice", so a zero price cannot be forced through
    ''' this method.
    ''' </summary>
    Sub AddItem(ByVal ItemID As Single, ByVal Qty As Long, Optional ByVal NewPrice As Double = 0)
        SQLQuery("SELECT * FROM items WHERE id = " & ItemID, "items")
        Dim Price As Double
        Dim SelectedIndex As Integer
        Dim TaxStrForm As String
        Dim Tax As String
        Dim TaxAmount, TotalPrice As Double
        Dim TaxID As Single
        Dim lvi As ListViewItem
        If RecordCount("items") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error)
            Exit Sub
        End If
        TaxID = 0
        ' FindListItem is given the item name and column 1; -1 means no listed row has that name,
        ' so rows are matched by name, not id.
        SelectedIndex = FindListItem(RecordData("ItemName", "items"), 1, Me.ListItems)
        If SelectedIndex = -1 Then
            ' Qty is a Long, so only whole quantities enter through this path.
            lvi = New ListViewItem(Qty)
            lvi.SubItems.Add(RecordData("ItemName", "items"))
            'Find Tax
            Tax = 0
            TaxID = RecordData("TaxID", "items")
            If TaxID = 0 Then
                lvi.SubItems.Add("None (0%)")
                Tax = 0
            Else
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                If RecordCount3("taxes") < 1 Then
                    lvi.SubItems.Add("None (0%)")
                Else
                    TaxStrForm = RecordData3("TaxName", "taxes")
                    Tax = RecordData3("Percentage", "taxes")
                    lvi.SubItems.Add(TaxStrForm & " (" & Tax & ")")
                End If
            End If
            'Find Price
            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")
            Else
                Price = NewPrice
            End If

            'Add the price
            TaxAmount = (Price * (PercentValue(Tax))) / 100
            ' For example, a price of 10 with PercentValue giving 5 and a Qty of 3 gives (10 +
            ' 0.5) × 3 = 31.5.
            TotalPrice = (Price + TaxAmount) * Qty
            lvi.SubItems.Add(ConvertToCurrency(Price))
            lvi.SubItems.Add(ConvertToCurrency(TotalPrice))
            Me.ListItems.Items.Add(lvi)
            ' Buttons are refreshed only in the new-row branch.
            UpdateButtons()
        Else
            'The same item is already in the invoice item so just update the quantity
            With Me.ListItems.Items(SelectedIndex).SubItems(0)
                ' The quantities are merged: a listed 2 plus an added 3 becomes 5.
                .Text = CDbl(.Text) + Qty
            End With
            Tax = 0
            TaxID = RecordData("TaxID", "items")
            If TaxID = 0 Then
                Me.ListItems.Items(SelectedIndex).SubItems(2).Text = "None (0%)"
                Tax = 0
            Else
                SQLQuery3("SELECT * FROM taxes WHERE id = " & TaxID, "taxes")
                If RecordCount3("taxes") < 1 Then
                    Me.ListItems.Items(SelectedIndex).SubItems(2).Text = "None (0%)"
                Else
                    TaxStrForm = RecordData3("TaxName", "taxes")
                    Tax = RecordData3("Percentage", "taxes")
                    Me.ListItems.Items(SelectedIndex).SubItems(2).Text = TaxStrForm & " (" & Tax & ")"
                End If
            End If
            If NewPrice = 0 Then
                Price = RecordData("SalesPrice", "items")
            Else
                Price = NewPrice
            End If

            'Add the price
            TaxAmount = (Price * (PercentValue(Tax))) / 100
            ' The line total uses the merged quantity from the cell, so it covers all units, not
            ' only the ones just added.
            TotalPrice = (Price + TaxAmount) * CDbl(Me.ListItems.Items(SelectedIndex).SubItems(0).Text)
            Me.ListItems.Items(SelectedIndex).SubItems(3).Text = ConvertToCurrency(Price)
            Me.ListItems.Items(SelectedIndex).SubItems(4).Text = ConvertToCurrency(TotalPrice)
        End If
        ' Both branches end by recomputing the grand total from every row.
        CalculateTotal()
    End Sub
    ''' <summary>
    ''' Sums column 4 by passing each cell's currency text back through ConvertToCurrency and CDbl.
    ''' An empty list gives 0.
    ''' </summary>
    Sub CalculateTotal()
        Dim Total As Double
        Dim xx As Integer
        For xx = 0 To ListItems.Items.Count - 1
            Total = Total + CDbl(ConvertToCurrency(ListItems.Items(xx).SubItems(4).Text))
            Application.DoEvents()
        Next
        LblTotal.Text = ConvertToCurrency(Total)
    End Sub

    Private Sub UpdateButtons()
        ' The item count test is already implied by a non-empty selection.
        If Me.ListItems.Items.Count > 0 And Me.ListItems.SelectedItems.Count > 0 Then
            btnEditItem.Enabled = True
            btnRemoveItem.Enabled = True
        Else
            btnEditItem.Enabled = False
            btnRemoveItem.Enabled = False
        End If
    End Sub

    Private Sub ListItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListItems.SelectedIndexChanged
        UpdateButtons()
    End Sub

    Private Sub DialogNewItemGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In edit mode, Load runs after EditRecord has set LblTotal, so that text passes through
        ' ConvertToCurrency once more.
        LblTotal.Text = ConvertToCurrency(LblTotal.Text)
    End Sub

    Private Sub btnEditItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditItem.Click
        DialogInvEditItem.EditListedItem(1)
    End Sub

    Private Sub txtGroupName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroupName.TextChanged
        ' Clears the WhiteSmoke highlight that btnSave_Click applies to an empty or duplicate
        ' name.
        If txtGroupName.BackColor <> Color.White Then
            txtGroupName.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Checks run in this order: non-empty name, at least one row, then a unique name. Then it
    ''' writes the group row, replaces all of its child rows, refreshes FrmItemGroups and closes the
    ''' form.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ItemGroupID As Single
        If Len(Me.txtGroupName.Text.Trim) < 1 Then
            Me.txtGroupName.BackColor = Color.WhiteSmoke
            ' The text box spans the full width under the MissingGroupName marker, so narrowing it
            ' uncovers the marker before it flashes.
            Me.txtGroupName.Width = Me.Width - 53
            Me.txtGroupName.Focus()
            Me.MissingGroupName.Flash()
            Exit Sub
        End If
        If Me.ListItems.Items.Count < 1 Then
            ShowMsg(strNoItems)
            Exit Sub
        End If
        If EditMode = True Then
            ' An unchanged name would otherwise match the group's own row and be rejected as a
            ' duplicate.
            If Me.txtGroupName.Text.Trim = EditGroupName Then GoTo StartEdit
        End If

        'Check for existing name
        SQLQuery("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(Me.txtGroupName.Text.Trim, "'", "''") & "'", "itemgroups")
        ' The check uses the trimmed text, the same name that the INSERT and UPDATE below
        ' store.
        If RecordCount("itemgroups") > 0 Then
            ShowMsg("Group name is already exists.", , MessageBoxIcon.Information)
            Me.txtGroupName.BackColor = Color.WhiteSmoke
            Me.txtGroupName.Width = 605
            Me.txtGroupName.Focus()
            Me.MissingGroupName.Flash()
            Exit Sub
        End If
StartEdit:
        ' The new id is found by querying again by name, which works because the check above keeps
        ' names unique. If no row comes back, ItemGroupID stays 0.
        If EditMode = False Then
            ExecuteSQL("INSERT INTO itemgroups(GroupName,TotalPrice) VALUES ('" & Replace(txtGroupName.Text.Trim, "'", "''") & "','" & GetCurrencyValue(LblTotal.Text) & "')")
            SQLQuery("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(txtGroupName.Text.Trim, "'", "''") & "'", "itemgroups")
            If RecordCount("itemgroups") > 0 Then
                ItemGroupID = RecordData("id", "itemgroups")
            End If
        Else
            ' TotalPrice is stored from the label text, turned back into a number by
            ' GetCurrencyValue.
            ExecuteSQL("UPDATE itemgroups SET GroupName = '" & Replace(txtGroupName.Text.Trim, "'", "''") & "', TotalPrice = '" & GetCurrencyValue(LblTotal.Text) & "' WHERE id = " & EditGroupID)
            ItemGroupID = EditGroupID
        End If
        Dim xx As Integer
        Dim ItemID As Single
        Dim ItemQty As String
        Dim ItemPrice As String
        'Delete old list items
        ExecuteSQL("DELETE FROM itemgroups_items WHERE GroupID = '" & ItemGroupID & "'")
        ' The child rows are replaced wholesale: the old ones are deleted first, so rows removed
        ' from the list disappear. Each ItemID is resolved from the displayed name, and each price
        ' is read from column 3.
        For xx = 0 To ListItems.Items.Count - 1
            ItemID = ItemNameToID(ListItems.Items(xx).SubItems(1).Text)
            ItemQty = ListItems.Items(xx).SubItems(0).Text
            ItemPrice = GetCurrencyValue(ListItems.Items(xx).SubItems(3).Text)
            ExecuteSQL("INSERT INTO itemgroups_items(GroupID,ItemID,Qty,Price) VALUES ('" & ItemGroupID & "'," & ItemID & ",'" & ItemQty & "','" & ItemPrice & "')")
            Application.DoEvents()
        Next
        ' The group tree in FrmItemGroups is refreshed before this form is released.
        FrmItemGroups.UpdateTreeView()
        ' Set before Dispose so the closing handler skips its prompt.
        IsSaved = True
        Me.Dispose()
    End Sub

End Class
