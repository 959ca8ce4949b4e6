''' <summary>
''' The one-line input box behind ModMain.ShowInput: OK stores the typed text in InputResult and
''' closes with DialogResult.OK; Cancel or the close box leave InputResult empty. With NumberOnly
''' the box takes digits only.
''' </summary>
Public Class DialogInput
    Public NumberOnly As Boolean = False
    Public InputResult As String = ""

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Pasted text is not filtered by KeyPress, so a number-only box is checked again here.
        If NumberOnly And Len(Input_Text.Text.Trim) > 0 And Not IsAllDigits(Input_Text.Text.Trim) Then
            Input_Text.Focus() : Input_Text.SelectAll() : Exit Sub
        End If
        InputResult = Input_Text.Text.Trim
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        InputResult = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Input_Text_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Input_Text.KeyPress
        If NumberOnly And Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub DialogInput_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Input_Text.Focus()
        Input_Text.SelectAll()
    End Sub

    Private Function IsAllDigits(ByVal s As String) As Boolean
        For Each c As Char In s
            If Not Char.IsDigit(c) Then Return False
        Next
        Return True
    End Function
End Class
