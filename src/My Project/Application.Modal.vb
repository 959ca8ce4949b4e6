Namespace My
    ' Under Mono, ShowDialog disables the other open forms and only OnFormClosed enables them
    ' again; the program closes most dialogs with Dispose() from a button, which skips
    ' OnFormClosed, so the forms below stayed disabled. After each round of messages the top
    ' visible modal form, or with none every visible form, is enabled again.
    Partial Friend Class MyApplication
        Protected Overrides Function OnStartup(ByVal eventArgs As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf EnableAfterModal
            Return MyBase.OnStartup(eventArgs)
        End Function

        Private Sub EnableAfterModal(ByVal sender As Object, ByVal e As EventArgs)
            Dim top As Form = Nothing
            For Each f As Form In Global.System.Windows.Forms.Application.OpenForms
                If f.Visible AndAlso f.Modal Then top = f
            Next
            For Each f As Form In Global.System.Windows.Forms.Application.OpenForms
                If (f Is top OrElse (top Is Nothing AndAlso f.Visible)) AndAlso Not f.Enabled Then f.Enabled = True
            Next
        End Sub
    End Class
End Namespace
