Imports System.Reflection

''' <summary>
''' Mono's ShowDialog loop ends when its form closes; a form disposed inside its own loop instead
''' posts a quit message that the next dialog's loop takes (that dialog returns at once) while its
''' own loop never ends and the forms it disabled stay disabled. The program disposes many dialogs
''' from a button and then shows a message or a report, so on idle each modal form is hooked: when
''' its handle is destroyed, its loop is handed a hidden, created form, which ends that loop the
''' normal way once it runs again. Windows' own loop has no such field and needs nothing.
''' </summary>
Module ModModalRestore
    Private ReadOnly ContextField As FieldInfo = GetType(Form).GetField("context", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly MainFormClosed As MethodInfo = GetType(ApplicationContext).GetMethod("OnMainFormClosed", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly Hooked As New List(Of Form)
    ' Mono's X11 driver keeps a stack of the open modal windows; Windows has no such field.
    Private ReadOnly ModalWindows As FieldInfo = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")?.GetField("ModalWindows", BindingFlags.NonPublic Or BindingFlags.Static)

    Public Sub HookModalForms(ByVal sender As Object, ByVal e As EventArgs)
        If ContextField Is Nothing Or MainFormClosed Is Nothing Then Exit Sub
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso Not Hooked.Contains(f) Then
                Dim ctx As ApplicationContext = ContextField.GetValue(f)
                If ctx Is Nothing Then Continue For
                Hooked.Add(f)
                Dim handle As IntPtr = f.Handle
                RemoveHandler f.HandleDestroyed, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), ctx, MainFormClosed), EventHandler)
                AddHandler f.FormClosed, Sub() Hooked.Remove(f)
                AddHandler f.HandleDestroyed, Sub()
                                                  Hooked.Remove(f)
                                                  ' Only while its loop still runs: a form closed the normal way
                                                  ' and disposed later has no loop left to end.
                                                  If ctx.MainForm IsNot f Then Exit Sub
                                                  ' The loop that ends is the hidden form's, so the driver would keep
                                                  ' this dialog as its modal window and pass keys to no other window.
                                                  Dim modal As Stack = ModalWindows?.GetValue(Nothing)
                                                  If modal IsNot Nothing AndAlso modal.Contains(handle) Then modal.Pop()
                                                  Dim ended As New Form
                                                  Dim created As IntPtr = ended.Handle
                                                  ' The loop looks at its form after each message, so until it
                                                  ' has ended a message is posted now and then.
                                                  Dim nudge As New Timer With {.Interval = 50, .Enabled = True}
                                                  AddHandler nudge.Tick, Sub() ended.BeginInvoke(New MethodInvoker(Sub() Return))
                                                  AddHandler ended.FormClosed, Sub()
                                                                                   nudge.Dispose()
                                                                                   ended.Dispose()
                                                                               End Sub
                                                  ctx.MainForm = ended
                                              End Sub
            End If
        Next
    End Sub
End Module
