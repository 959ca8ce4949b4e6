Public Class DialogCustomizeGridFields

    Private Sub DialogCustomizeGridFields_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The setting holds one comma-separated CheckState number per box in column order, so
            ' "1,0,1,1,1,1" shows every column but Date.
            Dim ColumnsSetting As String = GetRegVar("SalesInvColumns", "1,1,1,1,1,1")
            Dim ColumnFlags() As String = ColumnsSetting.Split(","c)
            ' A missing or non-numeric part throws, and the empty Catch then leaves the boxes
            ' already set and the rest at their designer state.
            chkCol1.CheckState = CType(CInt(ColumnFlags(0)), CheckState)
            chkCol2.CheckState = CType(CInt(ColumnFlags(1)), CheckState)
            chkCol3.CheckState = CType(CInt(ColumnFlags(2)), CheckState)
            chkCol4.CheckState = CType(CInt(ColumnFlags(3)), CheckState)
            chkCol5.CheckState = CType(CInt(ColumnFlags(4)), CheckState)
            chkCol6.CheckState = CType(CInt(ColumnFlags(5)), CheckState)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An all-hidden grid is refused, and the dialog stays open so the user can choose again.
        If chkCol1.Checked = False AndAlso chkCol2.Checked = False AndAlso chkCol3.Checked = False AndAlso chkCol4.Checked = False AndAlso chkCol5.Checked = False AndAlso chkCol6.Checked = False Then
            ShowMsg("Please check at least one field.", "", MessageBoxIcon.Exclamation, MessageBoxButtons.OK, "", False, Nothing, False)
            Exit Sub
        End If
        ' This builds the same six-part string that Load reads back, in the same box order.
        Dim s As String = CInt(chkCol1.CheckState) & ","
        s &= CInt(chkCol2.CheckState) & ","
        s &= CInt(chkCol3.CheckState) & ","
        s &= CInt(chkCol4.CheckState) & ","
        s &= CInt(chkCol5.CheckState) & ","
        s &= CInt(chkCol6.CheckState)
        SetRegVar("SalesInvColumns", s)
        ' The choice is stored before the main screen's invoice list is refreshed.
        My.Forms.MainForm.UpdateSalesInvoices()
        ' Dispose closes the dialog here, after the save and the refresh.
        Me.Dispose()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Dispose()
    End Sub

    Private Sub DialogCustomizeGridFields_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
