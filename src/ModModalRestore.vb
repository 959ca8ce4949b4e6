''' <summary>
''' Under Mono a modal dialog gives back the Enabled state of the forms it disabled only when it
''' raises FormClosed. The program ends many dialogs with Dispose() (e.g. after Save), which leaves
''' the main window disabled. On idle, this enables again every visible form from the topmost
''' visible modal dialog onwards (all visible forms when none is modal), as Windows does.
''' </summary>
Module ModModalRestore
    Public Sub RestoreEnabledForms(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms As New List(Of Form)
        For Each f As Form In Application.OpenForms
            forms.Add(f)
        Next
        Dim first As Integer = 0
        For i As Integer = forms.Count - 1 To 0 Step -1
            If forms(i).Modal AndAlso forms(i).Visible Then first = i : Exit For
        Next
        For i As Integer = first To forms.Count - 1
            If forms(i).Visible AndAlso Not forms(i).Enabled Then forms(i).Enabled = True
        Next
    End Sub
End Module
