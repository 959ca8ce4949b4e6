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
    ' Nor does Mono deactivate the modal form beneath a dialog and activate it again once the dialog
    ' has ended, so forms that refresh on Activated (new rows made through a dialog) would not.
    Private ReadOnly OnDeactivate As MethodInfo = GetType(Form).GetMethod("OnDeactivate", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly OnActivated As MethodInfo = GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance)

    Public Sub HookModalForms(ByVal sender As Object, ByVal e As EventArgs)
        If ContextField Is Nothing Or MainFormClosed Is Nothing Then Exit Sub
        For Each f As Form In Application.OpenForms
            ' A dialog disposed in its own loop stays modal and listed until that loop has ended.
            If f.Modal AndAlso Not f.IsDisposed AndAlso Not Hooked.Contains(f) Then
                Dim ctx As ApplicationContext = ContextField.GetValue(f)
                If ctx Is Nothing Then Continue For
                Dim under As Form = If(Hooked.Count > 0, Hooked(Hooked.Count - 1), Nothing)
                If under IsNot Nothing Then OnDeactivate.Invoke(under, {EventArgs.Empty})
                Hooked.Add(f)
                Dim handle As IntPtr = f.Handle
                RemoveHandler f.HandleDestroyed, DirectCast([Delegate].CreateDelegate(GetType(EventHandler), ctx, MainFormClosed), EventHandler)
                AddHandler f.FormClosed, Sub() DialogEnded(f, under)
                AddHandler f.HandleDestroyed, Sub()
                                                  DialogEnded(f, under)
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

    ''' <summary>The dialog F has ended (once): the form beneath it is activated again, as its loop goes on.</summary>
    Private Sub DialogEnded(ByVal f As Form, ByVal under As Form)
        If Hooked.Remove(f) AndAlso under IsNot Nothing AndAlso Not under.IsDisposed Then
            under.BeginInvoke(New MethodInvoker(Sub() If Not under.IsDisposed Then OnActivated.Invoke(under, {EventArgs.Empty})))
        End If
    End Sub
End Module
