Option Explicit On
Imports System.Text

''' <summary>
''' Finds sales invoices in three ways and shows them in GridResult: one chosen column matched
''' exactly against a keyword, several optional fields joined with AND, or InvDateFilter compared
''' against one day or an inclusive range. Each search builds a query string for SQLQuery, which
''' fills DS.Tables("sales"). When RecordCount is above zero, the grid is rebound to that table and
''' UpdateGridHeader renames its columns by position, so the SELECT order must stay InvNum, InvDate,
''' FirstName, LastName, BusinessName, Phone, Email. Edit, delete and print act on the invoice
''' number in the first cell of the selected row, and PanelFunctions is enabled only after a search
''' that found rows. PrintInvoice turns the dialog into a print picker before showing it modally.
''' </summary>
Public Class DialogFindSalesInvoice

    ''' <summary>
    ''' Moving to another tab calls SearchFocus so the first input of the new tab gets the focus.
    ''' </summary>
    Private Sub TabItemDetails_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabItemDetails.SelectedTabChanged
        SearchFocus()
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck, but only the checked branch acts; the opposite switch is
    ''' left to chkSingleDate_CheckedChanged.
    ''' </summary>
    Private Sub chkDateRange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDateRange.CheckedChanged
        If chkDateRange.Checked = True Then
            InputSingleDate.Enabled = False
            PanelDateRange.Enabled = True
            LblFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
            LblTo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
            ' A range search runs at once only when both ends are already filled; otherwise the
            ' user still has to pick the missing date.
            If InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False Then
                SearchDateRange()
            End If

        End If
    End Sub

    Private Sub chkSingleDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSingleDate.CheckedChanged
        If chkSingleDate.Checked = True Then
            PanelDateRange.Enabled = False
            InputSingleDate.Enabled = True
            LblFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            LblTo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007

            ' Switching back to a single date reruns the search if a date is already chosen.
            If InputSingleDate.IsEmpty = False Then
                SearchDateRange()
            End If
        End If
    End Sub

    Private Sub DialogFindSalesInv_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        SearchFocus()
    End Sub

    ''' <summary>
    ''' Called on activation and on tab change. On the multi-keyword tab it also makes
    ''' btnSearchMultipleKeywords the Enter-key button, while on the keyword tab the Enter key is
    ''' set by txtKeyword's focus handlers.
    ''' </summary>
    Private Sub SearchFocus()
        If TabItemDetails.SelectedTab Is TabDateRange Then
            If chkSingleDate.Checked Then
                InputSingleDate.Focus()
            Else
                InputDateFrom.Focus()
            End If
        ElseIf TabItemDetails.SelectedTab Is TabMultiKeywords Then
            InputInvDate.Focus()
            Me.AcceptButton = btnSearchMultipleKeywords
        Else
            txtKeyword.Focus()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' An empty keyword never reaches the database; the box is only marked through NoResult.
        If Len(txtKeyword.Text) < 1 Then
            NoResult()
            Exit Sub
        End If

        Dim mKeyword As String
        Dim mField As String
        ' Each radio option maps to a sales column name, and when none is checked the search falls
        ' back to InvNum.
        If optInvNumber.Checked = True Then
            mField = "InvNum"

        ElseIf optInvDate.Checked = True Then
            mField = "InvDate"
        ElseIf optShippedDate.Checked = True Then
            mField = "ShippedDate"
        ElseIf optFirstName.Checked = True Then
            mField = "FirstName"
        ElseIf optLastName.Checked = True Then
            mField = "LastName"
        ElseIf optBussinesName.Checked = True Then
            mField = "BusinessName"
        ElseIf optPhone.Checked = True Then
            mField = "Phone"
        ElseIf optFax.Checked = True Then
            mField = "Fax"
        ElseIf optEmail.Checked = True Then
            mField = "Email"
        ElseIf optCity.Checked = True Then
            mField = "City"
        ElseIf optState.Checked = True Then
            mField = "State"
        ElseIf optCountry.Checked = True Then
            mField = "Country"
        ElseIf optZIP.Checked = True Then
            mField = "ZIP"
        ElseIf optAddress.Checked = True Then
            mField = "Address"
        ElseIf optDiscount.Checked = True Then
            mField = "Discount"
        Else
            mField = "InvNum"
        End If

        mKeyword = txtKeyword.Text.Trim
        Dim ValueQuote As String = "'"

        If mField = "id" Then
            ValueQuote = Nothing
            mKeyword = Val(mKeyword)
        End If

        If mField.ToLower <> "address" Then
            ' Matches use exact equality, not partial text; single quotes in the keyword are
            ' doubled, so O'Brien is sent as 'O''Brien'.
            SQLQuery("SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE " & mField & " = " & ValueQuote & Replace(mKeyword, "'", "''") & ValueQuote, "sales")
        Else
            ' The address is held in two columns, so a keyword equal to either Address1 or
            ' Address2 counts as a match.
            SQLQuery("SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE Address1 = '" & Replace(mKeyword, "'", "''") & "' OR Address2 = '" & Replace(mKeyword, "'", "''") & "'", "sales")
        End If

        If RecordCount("sales") > 0 Then

            ' Clearing first drops the previous columns, so only the bound table's columns remain
            ' for UpdateGridHeader to relabel by index.
            GridResult.Columns.Clear()
            GridResult.DataSource = DS.Tables("sales")
            UpdateGridHeader()

            ' Restores the width that NoResult narrows and hides the marker again.
            txtKeyword.Width = 483

            NoResultFound.Visible = False
            PanelFunctions.Enabled = True
            LblCount.Text = "Found Invoices: " & RecordCount("sales")
            txtKeyword.BackColor = Color.White

        Else
            ' With no data source, UpdateGridHeader adds seven blank placeholder columns if none
            ' are left, so the empty grid still shows headers.
            GridResult.DataSource = Nothing
            UpdateGridHeader()

            NoResult()

            txtKeyword.SelectAll()
            txtKeyword.Focus()
            Me.AcceptButton = btnSearch
            PanelFunctions.Enabled = False
            LblCount.Text = "Found Invoices: 0"
        End If

    End Sub

    ''' <summary>
    ''' Width 460 ends the box at x 471 instead of 494, which uncovers the NoResultFound marker at x
    ''' 477 before it flashes.
    ''' </summary>
    Private Sub NoResult()
        txtKeyword.Width = 460
        txtKeyword.BackColor = Color.WhiteSmoke
        txtKeyword.Focus()
        NoResultFound.Flash()
    End Sub

    ''' <summary>
    ''' Needs at least seven columns, because headers and widths are set by index 0 to 6 in the
    ''' query's column order.
    ''' </summary>
    Public Sub UpdateGridHeader()

        If GridResult.Columns.Count < 1 Then
            GridResult.Columns.Add("colInvNum", "")
            GridResult.Columns.Add("colDate", "")
            GridResult.Columns.Add("colFirstName", "")
            GridResult.Columns.Add("colLastName", "")
            GridResult.Columns.Add("colBusinessName", "")
            GridResult.Columns.Add("colPhone", "")
            GridResult.Columns.Add("colEmail", "")
        End If

        GridResult.Columns(0).HeaderText = "Invoice Number"
        GridResult.Columns(1).HeaderText = "Date"
        GridResult.Columns(2).HeaderText = "First Name"
        GridResult.Columns(3).HeaderText = "Last Name"
        GridResult.Columns(4).HeaderText = "Business Name"
        GridResult.Columns(5).HeaderText = "Phone"
        GridResult.Columns(6).HeaderText = "Email"

        GridResult.Columns(0).Width = 105
        GridResult.Columns(1).Width = 120
        GridResult.Columns(2).Width = 120
        GridResult.Columns(3).Width = 120
        GridResult.Columns(4).Width = 140
        GridResult.Columns(5).Width = 100
        GridResult.Columns(6).Width = 140
    End Sub

    ''' <summary>
    ''' Enter runs the keyword search only while this box has focus; LostFocus clears the accept
    ''' button again.
    ''' </summary>
    Private Sub txtKeyword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.GotFocus
        Me.AcceptButton = btnSearch
    End Sub

    Private Sub txtKeyword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKeyword.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub SearchDateRange()
        ' A missing date flashes its own marker and stops the search before any query is built.
        If chkSingleDate.Checked Then
            If InputSingleDate.IsEmpty Then
                MissingSingleDate.Flash()
                Exit Sub
            End If
        Else
            If InputDateFrom.IsEmpty Then
                MissingDateFrom.Flash()
                Exit Sub
            ElseIf InputDateTo.IsEmpty Then
                MissingDateTo.Flash()
                Exit Sub
            End If
        End If

        Dim mSQL As String = "SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE "
        Dim DateFromValue As String
        Dim DateToValue As String

        ' A single date supplies the same value as both bounds, so the inclusive test covers just
        ' that day, and .Date drops the time of day from each picker value.
        If chkSingleDate.Checked Then
            DateFromValue = GetDateValue(InputSingleDate.Value.Date)
            DateToValue = GetDateValue(InputSingleDate.Value.Date)
        Else
            DateFromValue = GetDateValue(InputDateFrom.Value.Date)
            DateToValue = GetDateValue(InputDateTo.Value.Date)
        End If
        mSQL = mSQL & "InvDateFilter >= " & DateFromValue & " AND InvDateFilter <= " & DateToValue
        SQLQuery(mSQL, "sales")

        If RecordCount("sales") > 0 Then

            GridResult.Columns.Clear()


            GridResult.DataSource = DS.Tables("sales")


            UpdateGridHeader()

            txtKeyword.Width = 483

            NoResultFound.Visible = False

            PanelFunctions.Enabled = True

            LblCount.Text = "Found Invoices: " & RecordCount("sales")


            txtKeyword.BackColor = Color.White

        Else
            ' When nothing matches, the grid is reset, LblCount shows zero and PanelFunctions is
            ' disabled.
            GridResult.Columns.Clear()

            GridResult.DataSource = Nothing

            UpdateGridHeader()

            PanelFunctions.Enabled = False
            LblCount.Text = "Found Invoices: 0"

        End If


    End Sub

    Private Sub InputSingleDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputSingleDate.ValueChanged
        If InputSingleDate.IsEmpty = False Then
            SearchDateRange()
        End If
    End Sub

    Private Sub InputDateTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateTo.ValueChanged
        If InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False Then
            SearchDateRange()
        End If
    End Sub

    Private Sub InputDateFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InputDateFrom.ValueChanged
        If InputDateFrom.IsEmpty = False And InputDateTo.IsEmpty = False Then
            SearchDateRange()
        End If
    End Sub

    Private Sub btnEditInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditInvoice.Click
        Dim mInv As String

        Try
            ' SelectedRows(0) throws when no row is selected, and the Catch turns that into a
            ' silent return.
            mInv = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try
        FrmSalesInvoice.EditRecord(mInv)
    End Sub

    Private Sub btnDeleteInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteInvoice.Click
        Dim mInvNum As String

        Try
            mInvNum = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' On success, the invoice's row leaves this dialog's result grid and the main form's invoice
        ' grid (found there by its number), through their tables as DialogDelSalesInv does.
        If DeleteSalesInvoice(mInvNum, False) Then
            DirectCast(GridResult.SelectedRows(0).DataBoundItem, DataRowView).Row.Delete()
            For Each r As DataGridViewRow In MainForm.GridSalesInvoices.Rows
                If CStr(r.Cells(0).Value) = mInvNum Then DirectCast(r.DataBoundItem, DataRowView).Row.Delete() : Exit For
            Next
        End If
    End Sub

    Private Sub DialogFindSalesInv_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Because the form is disposed on close, this instance cannot be shown again afterwards.
        Me.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' btnPrint sits at the same spot as the edit button, so hiding edit and delete leaves it in
    ''' their place; ShowDialog blocks until the dialog closes.
    ''' </summary>
    Public Sub PrintInvoice()
        btnEditInvoice.Visible = False
        btnDeleteInvoice.Visible = False
        btnPrint.Visible = True

        PicIcon.BackgroundImage = My.Resources.Icons.print48
        LblTitle.Text = "Print Sales Invoice"
        Me.Text = LblTitle.Text
        Me.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim mInv As String

        Try
            mInv = GridResult.Rows(GridResult.SelectedRows(0).Index).Cells(0).Value
        Catch ex As Exception
            Exit Sub
        End Try

        ' The invoice is looked up again by number because its id column, which the grid does not
        ' show, is needed for printing.
        SQLQuery4("SELECT * FROM sales WHERE InvNum = '" & Replace(mInv, "'", "''") & "'", "sales")

        If RecordCount4("sales") < 1 Then
            ShowMsg(strNOTFoundRecord, "", MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        Dim mID As String
        mID = RecordData4("id", "sales")
        ' The dialog is disposed before printing starts, so no control on it may be used after
        ' this line.
        Me.Dispose()
        PrintSalesInvoice(CSng(mID), True)
    End Sub

    Private Sub btnSearchMultipleKeywords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchMultipleKeywords.Click

        Dim mSQL As New StringBuilder

        ' Each filled field adds an equality clause ending in " AND ", and empty fields are left
        ' out; ZIP, the last one, is added without AND.
        If InputInvDate.IsEmpty = False Then
            mSQL.Append("InvDateFilter = " & GetDateValue(InputInvDate.Value.Date) & " AND ")
        End If

        If txtFirstName.TextLength > 0 Then
            mSQL.Append("FirstName = '" & Replace(txtFirstName.Text, "'", "''") & "' AND ")
        End If

        If txtLastName.TextLength > 0 Then
            mSQL.Append("LastName = '" & Replace(txtLastName.Text, "'", "''") & "' AND ")
        End If

        If txtBusinessName.TextLength > 0 Then
            mSQL.Append("BusinessName = '" & Replace(txtBusinessName.Text, "'", "''") & "' AND ")
        End If

        If txtZIP.TextLength > 0 Then
            mSQL.Append("ZIP = '" & Replace(txtZIP.Text, "'", "''") & "'")
        End If

        Dim mDatabaseQuery As String = mSQL.ToString

        ' Trace: with only first name Ann, the text is "FirstName = 'Ann' AND " of 22 characters,
        ' and Mid from 18 for 4 gives " AND", which trims to and, so the last 5 characters are
        ' cut, leaving 17.
        If Len(mDatabaseQuery) >= 1 Then
            If Len(mDatabaseQuery) > 4 Then
                If Mid(mDatabaseQuery, Len(mDatabaseQuery) - 4, 4).ToLower.Trim = "and" Then
                    mDatabaseQuery = Mid(mDatabaseQuery, 1, Len(mDatabaseQuery) - 5)
                End If
            End If

            SQLQuery("SELECT InvNum,InvDate,FirstName,LastName,BusinessName,Phone,Email FROM sales WHERE " & mDatabaseQuery, "sales")

            If RecordCount("sales") > 0 Then

                GridResult.Columns.Clear()


                GridResult.DataSource = DS.Tables("sales")


                UpdateGridHeader()

                txtKeyword.Width = 483

                NoResultFound.Visible = False

                PanelFunctions.Enabled = True

                LblCount.Text = "Found Invoices: " & RecordCount("sales")


                txtKeyword.BackColor = Color.White
                Exit Sub
            End If
        End If

        ' Reached when every field is empty or nothing matched; it also resets the single-keyword
        ' tab's controls and reports the result in a message box.
        GridResult.DataSource = Nothing
        UpdateGridHeader()
        NoResult()
        txtKeyword.SelectAll()
        txtKeyword.Focus()
        Me.AcceptButton = btnSearch
        PanelFunctions.Enabled = False
        LblCount.Text = "Found Invoices: 0"
        ShowMsg(strNoResult, "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
    End Sub

    Private Sub DialogFindSalesInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Delete and print follow the user's Permission flags, while edit has no such check.
        btnDeleteInvoice.Enabled = Permission.DeleteInvoices
        btnPrint.Enabled = Permission.Report1
    End Sub
End Class
