''' <summary>
''' Picks a date range for the sales invoice list. SalesInvoice clears MainForm.FilterFrom and
''' FilterTo, shows the dialog modally and, on OK only, fills both with the GetDateValue numbers
''' (yyyymmdd as text) that MainForm compares with sales.InvDateFilter. Cancel leaves them Nothing,
''' so MainForm keeps its current view.
''' </summary>
Public Class DialogCustomDate

    Public Sub SalesInvoice()
        MainForm.FilterFrom = Nothing
        MainForm.FilterTo = Nothing
        Me.ShowDialog()
    End Sub

    Private Sub DialogCustomDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InputDateFrom.Value = Today
        InputDateTo.Value = Today
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If InputDateFrom.Value.Date > InputDateTo.Value.Date Then
            ShowMsg("The start date must not be later than the end date.", "", MessageBoxIcon.Exclamation)
            InputDateFrom.Focus()
            Exit Sub
        End If
        MainForm.FilterFrom = CStr(GetDateValue(InputDateFrom.Value.Date))
        MainForm.FilterTo = CStr(GetDateValue(InputDateTo.Value.Date))
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogCustomDate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
