''' <summary>
''' Shows the permission link only when LoginIsAdmin is True, and clicking it hands the displayed
''' username to UpdateUserPermission; both the Close button and the window's own closing dispose the
''' form.
''' </summary>
Public Class DialogViewLogEvent

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    Private Sub DialogViewLogEvent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogViewLogEvent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LoginIsAdmin = True Then
            LinkChangePermission.Visible = True
        Else
            LinkChangePermission.Visible = False
        End If
    End Sub

    Private Sub LinkChangePermission_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkChangePermission.LinkClicked
        ' The label's text is passed as shown, so if the caller never set it, the designer default
        ' "Unknown" is what gets passed.
        UpdateUserPermission(LblUsername.Text)
    End Sub
End Class
