Public Class DialogNewTax
    ''' <summary>
    ''' EditMode is set only by EditRecord. In OK_Button_Click it decides between UPDATE and INSERT,
    ''' and whether the duplicate-name lookup can be skipped.
    ''' </summary>
    Dim EditMode As Boolean = False
    Dim EditTaxID As Single
    Dim EditTaxName As String

    ''' <summary>
    ''' Loads the rate named TaxName into the fields and shows the form modally. If no row matches,
    ''' it shows an error and disposes the form without showing it. Quotes are doubled so the name
    ''' fits inside the SQL literal.
    ''' </summary>
    Public Sub EditRecord(ByVal TaxName As String)
        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & Replace(TaxName, "'", "''") & "'", "taxes")
        If RecordCount("taxes") < 1 Then
            ShowMsg(strNOTFoundRecord, strError, MessageBoxIcon.Error, MessageBoxButtons.OK, "", False, Nothing, False)
            Me.Dispose()
            Exit Sub
        End If

        EditTaxID = RecordData("id", "taxes")
        ' EditTaxName keeps the stored name so that saving can tell whether the user renamed the
        ' rate.
        EditTaxName = RecordData("TaxName", "taxes")
        txtName.Text = RecordData("TaxName", "taxes")
        txtPercentage.Text = RecordData("Percentage", "taxes")
        LblDescription.Text = "Update tax rate"

        EditMode = True
        Me.ShowDialog()
    End Sub
    ''' <summary>
    ''' Checks run in order: name filled in, then percentage, then name unused. The first failure
    ''' flashes the marker beside that field, focuses it and leaves the dialog open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Len(txtName.Text) < 1 Then
            MissingName.Flash()
            txtName.Focus()
            Exit Sub
        End If

        ' Val reads leading digits, so "15%" gives 15 and passes, while "abc" or "0" give 0 and
        ' are rejected.
        If Val(txtPercentage.Text.Replace("%", "")) <= 0 Then
            MissingPercentage.Flash()
            txtPercentage.Focus()
            Exit Sub
        End If

        ' An unchanged name in edit mode jumps to SAVE. This skips the duplicate lookup, which
        ' would otherwise match the record itself, and it also skips the percent-sign step below.
        If EditMode AndAlso txtName.Text = EditTaxName Then GoTo SAVE

        SQLQuery("SELECT * FROM taxes WHERE TaxName = '" & Replace(txtName.Text, "'", "''") & "'", "taxes")
        If RecordCount("taxes") > 0 Then
            ShowMsg("Tax name is already exists", "", MessageBoxIcon.Information, MessageBoxButtons.OK, "", False, Nothing, False)
            MissingName.Flash()
            txtName.Focus()
            Exit Sub
        End If

        ' Stripping every sign and then appending one makes "15" and "15%" both become "15%".
        txtPercentage.Text = txtPercentage.Text.Replace("%", "")
        txtPercentage.Text &= "%"
SAVE:
        If Not EditMode Then
            Dim arrData() As String = {"INSERT INTO taxes(TaxName,Percentage) VALUES ('", Replace(txtName.Text, "'", "''"), "','", Replace(txtPercentage.Text, "'", "''"), "')"}
            ExecuteSQL(String.Concat(arrData))

            ' A new row is appended to the settings list directly instead of reloading the list.
            Dim lvt As New ListViewItem(txtName.Text)
            lvt.SubItems.Add(txtPercentage.Text)
            DialogOptions.ListTaxes.Items.Add(lvt)
        Else
            Dim arrData() As String = {"UPDATE taxes SET TaxName = '", Replace(txtName.Text, "'", "''"), "', Percentage = '", Replace(txtPercentage.Text, "'", "''"), "' WHERE id = ", EditTaxID}

            ExecuteSQL(String.Concat(arrData))
            ' After an update, UpdateTaxes rebuilds the settings list, because the edited row's
            ' name may have changed.
            DialogOptions.UpdateTaxes()
        End If

        Me.Dispose()
    End Sub

    Private Sub txtPercentage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercentage.GotFocus
        UpdatePercent(txtPercentage)
    End Sub

    Private Sub txtPercentage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercentage.LostFocus
        UpdatePercent(txtPercentage)
    End Sub

    Private Sub DialogNewTax_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the edit state when the form closes.
        EditMode = False
        EditTaxID = Nothing
        EditTaxName = Nothing
        Me.Dispose()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Dispose()
    End Sub
End Class
