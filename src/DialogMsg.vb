''' <summary>
''' Handles the dialog's buttons and closing: OK stores the chosen action index and Cancel does not,
''' both store the opt-out into ModMain, and ButtonPressed lets FormClosing tell a button close from
''' any other close.
''' </summary>
Public Class DialogMsg
    Dim ButtonPressed As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ButtonPressed = True
        ' With no item selected, SelectedIndex is -1, and that is what MsgAction receives.
        ModMain.MsgAction = ListAction.SelectedIndex
        ' A hidden box leaves the earlier NeverShowMsg value unchanged.
        If chkDoNotShowMsg.Visible = True Then ModMain.NeverShowMsg = chkDoNotShowMsg.Checked
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ButtonPressed = True
        If chkDoNotShowMsg.Visible = True Then ModMain.NeverShowMsg = chkDoNotShowMsg.Checked
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogMsg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ButtonPressed = False
        Me.AcceptButton = OK_Button
        OK_Button.Focus()
    End Sub

    Private Sub DialogMsg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any other close, such as the title-bar close box, yields Cancel when Cancel is shown and
        ' OK otherwise, without touching ModMain.
        If Not ButtonPressed Then
            If Cancel_Button.Visible Then
                Me.DialogResult = DialogResult.Cancel
            Else
                Me.DialogResult = DialogResult.OK
            End If

        End If
        ' Cleared so a reused instance judges its next close afresh.
        ButtonPressed = False
    End Sub
End Class
