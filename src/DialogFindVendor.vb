' Searches the vendors table by one chosen field and shows the matches in a grid, from which the
' selected vendor can be edited or deleted. The search button builds a query from the checked
' option and the typed keyword and runs it through SQLQuery. It then either binds the grid to the
' resulting vendors table or shows the no-result state. UpdateGridHeader sets captions and widths
' by column position, so it depends on the eight columns of the SELECT staying in their order.
' Edit and delete both read the vendor ID from the first cell of the selected row.
Imports DevComponents.DotNetBar
Public Class DialogFindVendor

    'Close The Form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub DialogInvvendorSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogFindvendor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation puts focus in the keyword box, which also makes the search button the
        ' accept button through the GotFocus handler.
        Me.txtKeyword.Focus()
    End Sub


    ''' <summary>
    ''' Marks an empty or fruitless search: it narrows the keyword box to 460 (a successful search
    ''' sets it to 483), shades it WhiteSmoke until the text changes, and flashes the no-result
    ''' indicator.
    ''' </summary>
    Private Sub NoResult()
        Me.txtKeyword.Width = 460
        Me.txtKeyword.BackColor = Color.WhiteSmoke
        Me.txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' An empty box stops here without a query, but a box of only spaces passes this check and
        ' is trimmed to an empty keyword below.
        If Len(txtKeyword.Text) < 1 Then
            Call NoResult()
            Exit Sub
        End If

        Dim searchfor As String
        Dim keyword As String
        Dim QueryString As String
        Dim ValueQuote As String

        If Me.optBusinessName.Checked = True Then
            searchfor = "BusinessName"
        ElseIf Me.optContactName.Checked = True Then
            searchfor = "ContactName"
        ElseIf Me.optAddress.Checked = True Then
            searchfor = "Address"
        ElseIf Me.optPhone.Checked = True Then
            searchfor = "Phone"
        ElseIf Me.optFax.Checked = True Then
            searchfor = "Fax"
        ElseIf Me.optEmail.Checked = True Then
            searchfor = "Email"
        ElseIf Me.optCity.Checked = True Then
            searchfor = "City"
        ElseIf Me.optState.Checked = True Then
            searchfor = "State"
        ElseIf Me.optCountry.Checked = True Then
            searchfor = "Country"
        ElseIf Me.optZIP.Checked = True Then
            searchfor = "ZIP"
        ElseIf Me.optVendorID.Checked = True Then
            searchfor = "id"
        Else
            ' Reached only when no option is checked.
            searchfor = "FirstName"
        End If
        ' Single quotes are doubled so that a name like O'Neil stays inside the quoted SQL literal
        ' as O''Neil.
        keyword = txtKeyword.Text.Trim.Replace("'", "''")
        ValueQuote = "'"

        ' The ID is compared as an unquoted number, and Val keeps only the leading digits, so
        ' "12abc" becomes 12 and "abc" becomes 0.
        If searchfor = "id" Then
            ValueQuote = Nothing
            keyword = Val(keyword)

        End If
        ' Address has no single column, so the keyword must exactly match either Address1 or
        ' Address2; every other field uses exact equality, not a partial match.
        If searchfor.ToLower() <> "address" Then
            QueryString = "SELECT ID,BusinessName,ContactName,Phone,Fax,City,State,Country FROM vendors WHERE " & searchfor & " = " & ValueQuote & keyword & ValueQuote

            SQLQuery(QueryString, "vendors")

        Else

            QueryString = "SELECT ID,BusinessName,ContactName,Phone,Fax,City,State,Country FROM vendors WHERE Address1 = '" & keyword & "' OR Address2 = '" & keyword & "'"
            SQLQuery(QueryString, "vendors")
        End If

        If RecordCount("vendors") > 0 Then
            ' Columns are cleared so that the grid builds them again from the bound table in
            ' SELECT order before the headers are applied by position.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("vendors")
            Call UpdateGridHeader()
            txtKeyword.Width = 483
            NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found  Vendors: " & RecordCount("vendors")
            LblCount.Visible = True
            txtKeyword.BackColor = Color.White
        Else
            ' With the binding removed, the grid can be left with no columns, and UpdateGridHeader
            ' then adds empty placeholders so that the headers stay visible.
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

        ' Placeholder columns are added only when the grid has none; with bound data, indexes 0 to
        ' 7 map to ID through Country in the SELECT.
        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colID", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colContactName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colFax", "")
            GridResult.Columns.Add("colCity", "")
            GridResult.Columns.Add("colState", "")
            GridResult.Columns.Add("colCountry", "")
        End If
        
        GridResult.Columns(0).HeaderText = "ID"
        GridResult.Columns(1).HeaderText = "Business Name"
        GridResult.Columns(2).HeaderText = "Contact Name"
        GridResult.Columns(3).HeaderText = "Phone"
        GridResult.Columns(4).HeaderText = "Fax"
        GridResult.Columns(5).HeaderText = "City"
        GridResult.Columns(6).HeaderText = "State"
        GridResult.Columns(7).HeaderText = "Country"

        GridResult.Columns(0).Width = 60
        GridResult.Columns(1).Width = 140
        GridResult.Columns(2).Width = 140
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 120
        GridResult.Columns(5).Width = 100
        GridResult.Columns(6).Width = 100
        GridResult.Columns(7).Width = 100

    End Sub

    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        ' Enter runs the search only while the keyword box has focus, and losing focus removes the
        ' accept button again.
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtKeyword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.TextChanged
        ' Editing the keyword clears the WhiteSmoke shading that NoResult applied.
        If txtKeyword.BackColor <> Color.White Then
            txtKeyword.BackColor = Color.White

        End If
    End Sub

    Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click
        Dim SelectedVendor As Long

        ' With no row selected, SelectedRows(0) throws and the click is silently ignored; cell 0
        ' holds the vendor ID.
        Try
            SelectedVendor = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        DialogNewVendor.EditRecord(SelectedVendor)
    End Sub

    Private Sub btnDeleteVendor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteVendor.Click
        Dim Result As System.Windows.Forms.DialogResult
        Dim SelectedVendor As Long

        Try
            SelectedVendor = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' The vendor is looked up again, so a record that is already gone reports not found
        ' instead of being deleted, and its BusinessName can be shown in the confirmation.
        SQLQuery("SELECT * FROM vendors WHERE id = " & SelectedVendor, "vendors")

        If RecordCount("vendors") < 1 Then
            ShowMsg(ModLanguage.strNOTFoundRecord, ModLanguage.strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        'Warning Message
        Result = ShowMsg("Are you sure you want to delete the vendor?" & vbNewLine & RecordData("BusinessName", "vendors"), "", MessageBoxIcon.Question, MessageBoxButtons.OKCancel, "", False, Nothing, False)
        If Result = Windows.Forms.DialogResult.OK Then
            ExecuteSQL("DELETE FROM vendors WHERE id = " & SelectedVendor)
            ' Only the grid row is removed and the search is not run again; the functions panel is
            ' disabled when the last row goes.
            GridResult.Rows.Remove(GridResult.SelectedRows(0))
            If GridResult.Rows.Count < 1 Then
                PanelFunctions.Enabled = False
                LblCount.Visible = False
            End If
            MainForm.UpdateVendors()
        End If
    End Sub

    Private Sub DialogFindVendor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LblDescription.Text = ModLanguage.SearchDescription
        ' The edit and delete buttons are enabled according to the user's permissions.
        btnUpdateDetails.Enabled = Permission.UpdateVendors
        btnDeleteVendor.Enabled = Permission.DeleteVendors

    End Sub

End Class
