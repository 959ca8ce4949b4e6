Public Class DialogNewVendor

    ''' <summary>
    ''' Shared state set only by EditRecord and read by btnSave_Click. With EditMode left at its
    ''' default of False, the dialog inserts a new vendor, and EditVendorID and EditBusinessName go
    ''' unused.
    ''' </summary>
    Dim EditMode As Boolean
    Dim EditVendorID As Long
    Dim EditBusinessName As String

    Private Sub DialogNewVendor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the edit state before disposing, so EditMode reads False and EditVendorID reads 0
        ' afterwards.
        EditVendorID = Nothing
        EditBusinessName = Nothing
        EditMode = Nothing
        Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A business name is required. The name is checked before any database query runs.
        If txtBusinessName.Text.Trim.Length < 1 Then
            ShowMsg("Enter Business Name", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            txtBusinessName.Focus()
            Exit Sub
        End If

        ' The duplicate lookup is skipped only when editing and the name is unchanged. For
        ' example, editing "Acme" and keeping "Acme" skips the query. Renaming it to "Acme Ltd"
        ' runs the query, and any existing row with that name blocks the save.
        If Not (EditMode AndAlso txtBusinessName.Text.Trim = EditBusinessName) Then
            SQLQuery("SELECT * FROM vendors WHERE BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "'", "vendors")
            If RecordCount("vendors") > 0 Then
                ShowMsg("Business name is already exists.", "Vendors", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
                Exit Sub
            End If
        End If

        If EditMode = False Then

            If IsRegistered = False Then
                SQLQuery4("SELECT * FROM vendors", "vendors")
                ' Counts every vendor row, and this applies only to new records in unregistered
                ' copies. With 99 rows the insert goes ahead; with 100 or more, the DialogUR
                ' dialog is shown and nothing is saved.
                If RecordCount4("vendors") >= 100 Then
                    DialogUR.Action = "Vendors"
                    DialogUR.ShowDialog()
                    Exit Sub
                End If
            End If

            ' Only the business and contact names are trimmed; every other field is stored exactly
            ' as typed.
            ExecuteSQL("INSERT INTO vendors(BusinessName,ContactName,Address1,Address2,City,State,ZIP,Country,Phone,Fax,Email,Notes) VALUES ('" & SqlText(txtBusinessName.Text.Trim) & "','" & SqlText(txtContactName.Text.Trim) & "','" & SqlText(txtAddress1.Text) & "','" & SqlText(txtAddress2.Text) & "','" & SqlText(txtCity.Text) & "','" & SqlText(txtState.Text) & "','" & SqlText(txtZIP.Text) & "','" & SqlText(txtCountry.Text) & "','" & SqlText(txtPhone.Text) & "','" & SqlText(txtFax.Text) & "','" & SqlText(txtEmail.Text) & "','" & SqlText(txtNotes.Text) & "')")
            AddLogEvent("New vendor was added (Business name: " & txtBusinessName.Text.Trim & ")", LogIcon.Information)
        Else
            ' Updates the row chosen by the id that EditRecord stored.
            ExecuteSQL("UPDATE vendors SET BusinessName = '" & SqlText(txtBusinessName.Text.Trim) & "', ContactName = '" & SqlText(txtContactName.Text.Trim) & "', Address1 = '" & SqlText(txtAddress1.Text) & "', Address2 = '" & SqlText(txtAddress2.Text) & "', City = '" & SqlText(txtCity.Text) & "', State = '" & SqlText(txtState.Text) & "', ZIP = '" & SqlText(txtZIP.Text) & "', Country = '" & SqlText(txtCountry.Text) & "', Phone = '" & SqlText(txtPhone.Text) & "', Fax = '" & SqlText(txtFax.Text) & "', Email = '" & SqlText(txtEmail.Text) & "', Notes = '" & SqlText(txtNotes.Text) & "' WHERE id = " & EditVendorID)
            AddLogEvent("Vendor information was updated (Business name: " & txtBusinessName.Text.Trim & ")", LogIcon.Information)
        End If

        ' The main window refreshes only after the write, so it shows the new or changed vendor
        ' before this dialog is disposed.
        MainForm.UpdateVendors()
        MainForm.LogVendors()
        Dispose()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Opens the dialog for editing. It fills the fields, switches to edit mode and then shows
    ''' itself modally, so callers use this instead of ShowDialog.
    ''' </summary>
    Sub EditRecord(ByVal VendorID As Long)
        SQLQuery("SELECT * FROM vendors WHERE id = " & VendorID, "vendors")
        ' When no row has this id, the dialog is disposed without being shown.
        If RecordCount("vendors") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Dispose()
            Exit Sub
        End If

        txtBusinessName.Text = RecordData("BusinessName", "vendors")
        txtContactName.Text = RecordData("ContactName", "vendors")
        txtAddress1.Text = RecordData("Address1", "vendors")
        txtAddress2.Text = RecordData("Address2", "vendors")
        txtCity.Text = RecordData("City", "vendors")
        txtState.Text = RecordData("State", "vendors")
        txtCountry.Text = RecordData("Country", "vendors")
        txtZIP.Text = RecordData("ZIP", "vendors")
        txtPhone.Text = RecordData("Phone", "vendors")
        txtFax.Text = RecordData("Fax", "vendors")
        txtEmail.Text = RecordData("Email", "vendors")
        txtNotes.Text = RecordData("Notes", "vendors")

        EditMode = True
        EditVendorID = VendorID
        ' Keeps the stored name so btnSave_Click can tell whether the user renamed the vendor.
        EditBusinessName = RecordData("BusinessName", "vendors")

        Me.Text = "Update Vendor Details"
        LblTitle.Text = Me.Text
        LblDescription.Text = "Update Vendor Details (Business Name: " & RecordData("BusinessName", "vendors") & ")"
        btnSave.Text = "Update"

        Me.ShowDialog()
    End Sub

End Class
