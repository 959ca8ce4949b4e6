''' <summary>
''' Shows each row of itemgroups as a group name with its formatted total price, and on Add hands
''' every item of the chosen group to FrmSalesInvoice.AddItem.
''' </summary>
Public Class DialogAddGroupItems

    ' True while btnAdd_Click is adding a group's items to the invoice.
    Private Adding As Boolean = False

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Disposes the form directly rather than waiting for the designer-set Cancel dialog result
        ' to close it.
        Dispose()
    End Sub

    Private Sub DialogAddGroupItems_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dispose()
    End Sub

    Private Sub DialogAddGroupItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled each time the form loads.
        UpdateListView()
    End Sub

    Public Sub UpdateListView()

        ' Clearing first lets UpdateListView be called again without duplicating rows.
        ListGroups.Items.Clear()

        ModDatabase.SQLQuery("SELECT * FROM itemgroups", "itemgroups")

        Dim n As Single = ModDatabase.RecordCount("itemgroups")

        If n > 0 Then

            Dim id As Single
            Dim GroupName, TotalPrice As String
            Dim NewLI As New ListViewItem

            For i As Double = 0 To n - 1
                id = CSng(ModDatabase.DS.Tables("itemgroups").Rows(CInt(i)).Item("id"))
                GroupName = CStr(ModDatabase.DS.Tables("itemgroups").Rows(CInt(i)).Item("GroupName"))
                TotalPrice = ConvertToCurrency(CStr(ModDatabase.DS.Tables("itemgroups").Rows(CInt(i)).Item("TotalPrice")))

                NewLI = New ListViewItem
                With NewLI
                    .Text = GroupName
                    .SubItems.Add(TotalPrice)
                End With

                ListGroups.Items.Add(NewLI)
                ' Keeps the window responsive while many groups are loaded.
                Application.DoEvents()
            Next

        End If

    End Sub

    ''' <summary>
    ''' btnAdd is enabled only while a row is selected, so SelectedItems(0) exists here.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        If Adding Then Return
        Adding = True
        Try
            Dim Finished As Boolean = False
            ' The group is found by its display name, with single quotes doubled so a name such as
            ' O'Neil stays inside the SQL literal as O''Neil.
            ModDatabase.SQLQuery5("SELECT * FROM itemgroups WHERE GroupName = '" & Replace(ListGroups.SelectedItems(0).SubItems(0).Text, "'", "''") & "'", "itemgroups")

            Dim Count As Single = ModDatabase.RecordCount5("itemgroups")
            If Count > 0 Then
                Dim GID As Single = CSng(ModDatabase.RecordData5("id", "itemgroups"))

                ' The group's id selects its member rows from itemgroups_items.
                ModDatabase.SQLQuery2("SELECT * FROM itemgroups_items WHERE GroupID = '" & CStr(GID) & "'", "itemgroups_items")
                Dim Count2 As Single = ModDatabase.RecordCount2("itemgroups_items")
                If Count2 > 0 Then

                    Dim ItemID As Single
                    Dim Price, Qty As String

                    For i As Integer = 0 To CType(Count2 - 1, Integer)
                        ItemID = CSng(ModDatabase.DS2.Tables("itemgroups_items").Rows(i).Item("ItemID"))
                        Qty = CStr(ModDatabase.DS2.Tables("itemgroups_items").Rows(i).Item("Qty"))
                        Price = CStr(ModDatabase.DS2.Tables("itemgroups_items").Rows(i).Item("Price"))

                        ' Finished turns True once any single item is accepted by the invoice.
                        If My.Forms.FrmSalesInvoice.AddItem(ItemID, CLng(Qty), CDbl(Price)) Then
                            Finished = True
                        End If

                        Application.DoEvents()
                    Next
                End If
            End If

            ' The dialog stays open when the group has no items or the invoice accepted none of them.
            If Finished Then
                Dispose()
            End If
        Finally
            Adding = False
        End Try

    End Sub

    Private Sub ListGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListGroups.SelectedIndexChanged
        ' This keeps btnAdd_Click from running without a selection.
        If ListGroups.SelectedItems.Count > 0 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If
    End Sub

End Class
