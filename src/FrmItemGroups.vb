Public Class FrmItemGroups
    Dim IsChild As Boolean = False

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        IsChild = False
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        DialogNewItemGroup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposing on close means this form instance cannot be shown again; a new instance is needed
    ''' after closing.
    ''' </summary>
    Private Sub FrmItemGroups_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmItemGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTreeView()

        ' Only New is set here; Edit and Delete start disabled and are enabled on selection, each
        ' by its own permission.
        btnNew.Enabled = Permission.ItemGroupsAdd
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch: every itemgroups row is loaded into the shared DS table
    ''' "itemgroups", then shown as one list row with the group name and its formatted total price.
    ''' </summary>
    Sub UpdateTreeView()

        ListGroups.Items.Clear()

        SQLQuery("SELECT * FROM itemgroups", "itemgroups")

        Dim TotalRecords As Single = RecordCount("itemgroups")

        ' With zero records the loop is skipped and the list stays empty.
        If TotalRecords > 0 Then

            Dim id As Single
            Dim GroupName As String
            Dim TotalPrice As String

            Dim listItem As New ListViewItem
            For i As Double = 0 To TotalRecords - 1

                ' A fresh item is needed per row, because one ListViewItem cannot be added to a
                ' list twice.
                listItem = New ListViewItem

                id = DS.Tables("itemgroups").Rows(i)("id")
                GroupName = DS.Tables("itemgroups").Rows(i)("GroupName")
                TotalPrice = ConvertToCurrency(DS.Tables("itemgroups").Rows(i)("TotalPrice"))

                listItem.Text = GroupName
                listItem.SubItems.Add(TotalPrice)

                ListGroups.Items.Add(listItem)
                ' Lets the window repaint while rows are added; clicks can also be handled
                ' mid-load.
                Windows.Forms.Application.DoEvents()
            Next
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If ListGroups.SelectedItems.Count > 0 Then
            ' The group name in the first column is the key passed on to identify the record.
            DialogNewItemGroup.EditRecord(ListGroups.SelectedItems(0).SubItems(0).Text)
        Else
            btnEdit.Enabled = False
        End If
    End Sub

    Private Sub ListGroups_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListGroups.SelectedIndexChanged
        If ListGroups.SelectedItems.Count > 0 Then
            btnEdit.Enabled = Permission.ItemGroupsUpdate
            btnDelete.Enabled = Permission.ItemGroupsDelete
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If ListGroups.SelectedItems.Count > 0 Then

            Dim GroupName As String = ListGroups.SelectedItems(0).SubItems(0).Text
            Dim ask As DialogResult = ShowMsg("Are you sure you want to delete the group items '" & GroupName & "'?", "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)

            If ask = Windows.Forms.DialogResult.OK Then
                Dim recID As Single
                ' Quotes are doubled for the SQL literal, so Men's Kit becomes 'Men''s Kit'.
                SQLQuery5("SELECT * FROM itemgroups WHERE GroupName = '" & GroupName.Replace("'", "''") & "'", "itemgroups")
                If RecordCount5("itemgroups") > 0 Then
                    ' The id is read before the group row is deleted, since it is the GroupID of
                    ' the member items.
                    recID = RecordData5("id", "itemgroups")
                    ExecuteSQL("DELETE FROM itemgroups WHERE GroupName = '" & GroupName.Replace("'", "''") & "'")
                    ExecuteSQL("DELETE FROM itemgroups_items WHERE GroupID = '" & recID & "'")
                End If

                ' The row is removed from the list whether or not a matching database row was
                ' found.
                ListGroups.Items.RemoveAt(ListGroups.SelectedItems(0).Index)
            End If
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub

End Class
