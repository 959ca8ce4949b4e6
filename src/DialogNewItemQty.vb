Public Class DialogNewItemQty
    ''' <summary>
    ''' Index of the ListQty row being edited, or -1 when the dialog will add a new row; the
    ''' Activated handler and OK_Button_Click both branch on it.
    ''' </summary>
    Dim UpdateIndex As Integer = -1

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Dispose()
    End Sub

    Private Sub DialogNewItemQty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' In edit mode the loaded quantity is kept and focused; otherwise the quantity is reset to
        ' zero each time the form is activated.
        If UpdateIndex >= 0 Then
            InputQty.Focus()
        Else
            InputQty.Value = 0
        End If
    End Sub

    Private Sub DialogNewItemQty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UpdateIndex = -1
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the dialog in edit mode for an existing row; columns 0, 1 and 2 hold warehouse,
    ''' location and opening quantity. The lists are filled first so the row's warehouse and
    ''' location can be selected by text.
    ''' </summary>
    Public Sub UpdateItem(ByVal ItemIndex As Integer)
        UpdateIndex = ItemIndex
        FillWarehouse()
        ComboWarehouse.Text = DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(0).Text
        ListLocation.Text = DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(1).Text
        ' Val reads the leading number, so non-numeric text becomes 0.
        InputQty.Value = CInt(Val(DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(2).Text))
        ' The row's warehouse and location can't be changed while editing.
        ComboWarehouse.Enabled = False
        ListLocation.Enabled = False
        Me.ShowDialog()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If Len(ComboWarehouse.Text) < 1 Then
            ComboWarehouse.Width = 310

            MissingWarehouse.Flash()
            Exit Sub
        End If
      
        Dim FoundIndex As Integer = FindListMultiItems(ComboWarehouse.Text, 0, ListLocation.Text, 1, DialogNewItem.ListQty)

        ' If a row with the same warehouse and location already exists, it is updated instead of
        ' adding a duplicate.
        If UpdateIndex = -1 And FoundIndex >= 0 Then
            UpdateIndex = FoundIndex
        End If


        If UpdateIndex >= 0 Then
      
            ' Column 3 keeps a total that includes the opening quantity, so the old opening is
            ' swapped for the new one. For example, opening 5, total 12 and new value 8 give 12 -
            ' 5 + 8 = 15.
            Dim OldValue As Long = DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(2).Text
            DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(3).Text -= OldValue
            DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(3).Text += InputQty.Value
            DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(2).Text = InputQty.Value
            ' A row is removed only when both its opening quantity and its total are zero.
            If Val(DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(2).Text) = 0 And Val(DialogNewItem.ListQty.Items.Item(UpdateIndex).SubItems(3).Text) = 0 Then
                DialogNewItem.ListQty.Items.Item(UpdateIndex).Remove()
            End If
            Me.Dispose()
        Else
            AddNewItem()
        End If
    End Sub

    Private Sub AddNewItem()
        ' Only a new row needs a positive quantity.
        If InputQty.Value <= 0 Or Len(InputQty.Text) < 1 Then
            MissingQty.Flash()
            Exit Sub
        End If

        Dim NewItem As ListViewItem
        NewItem = New ListViewItem(ComboWarehouse.Text)
        NewItem.SubItems.Add(ListLocation.Text)
        NewItem.SubItems.Add(InputQty.Value)
        ' Both the opening quantity and the total start at the entered value.
        NewItem.SubItems.Add(InputQty.Value)

        DialogNewItem.ListQty.Items.Add(NewItem)
        Me.Dispose()
    End Sub

    Private Sub DialogNewItemQty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillWarehouse()
    End Sub

    Private Sub FillWarehouse()
        ' The lists are filled only while the warehouse list is empty, so calls from Load and
        ' UpdateItem don't add entries twice.
        If ComboWarehouse.Items.Count < 1 Then
            FillList_Warehouse(ComboWarehouse, True, True)
            If ComboWarehouse.Items.Count > 0 Then
                ComboWarehouse.SelectedIndex = 0
                FillList_Locations(ListLocation, ComboWarehouse.Text, True)
                ListLocation.SelectedIndex = 0
            End If
        End If
       
    End Sub

    Private Sub ComboWarehouse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWarehouse.SelectedIndexChanged
        FillList_Locations(ListLocation, ComboWarehouse.Text, True)
        ListLocation.SelectedIndex = 0
    End Sub
End Class
