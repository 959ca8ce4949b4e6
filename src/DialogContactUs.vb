Imports System.Text.RegularExpressions

''' <summary>
''' Code-behind for the contact dialog; all behaviour runs from the Send and Cancel handlers, and
''' both a successful send and Cancel close the form by disposing it.
''' </summary>
Public Class DialogContactUs

    ''' <summary>
    ''' Checks run in a fixed order (name, email present, email format, message), and the first
    ''' failure shows a warning, focuses that box and stops. Only when all pass is the form posted
    ''' and the reply read.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If txtName.Text.Trim().Length < 1 Then
            MessageBox.Show("Please enter your name.", "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtName.Focus()
            Exit Sub
        End If
        If txtEmail.Text.Trim().Length < 1 Then
            MessageBox.Show("Please enter your email address.", "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEmail.Focus()
            Exit Sub
        End If
        If ValidateEmail(txtEmail.Text.Trim()) = False Then
            MessageBox.Show("Please enter a valid email address.", "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtEmail.Focus()
            Exit Sub
        End If
        If txtMessage.Text.Trim().Length < 1 Then
            MessageBox.Show("Please enter your message.", "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtMessage.Focus()
            Exit Sub
        End If

        ' The wait cursor spans the blocking post and is reset on both the normal path and the
        ' Catch path.
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim parameters As String = "Action=send&Name=" & Uri.EscapeDataString(txtName.Text.Trim()) & "&Email=" & Uri.EscapeDataString(txtEmail.Text.Trim()) & "&Message=" & Uri.EscapeDataString(txtMessage.Text.Trim().Trim())
            Dim result As String = HttpPost("http://www.velrotro.example/inventory/contact.php", parameters)

            Me.Cursor = Cursors.Default

            ' The reply must equal "success" exactly, and only then does the dialog close.
            If result = "success" Then
                MessageBox.Show("Your message has been sent successfully.", "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Dispose()
                Exit Sub
            End If
            ' A reply "error:Invalid email" shows "Invalid email", the text after the
            ' six-character prefix, and leaves the dialog open for another try.
            If result.Substring(0, 6) = "error:" Then
                MessageBox.Show(result.Substring(6, result.Length - 6), "Contact Us", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' Any other reply offers to open the online contact form in the default browser.
            Dim resContact As DialogResult = MessageBox.Show("Unable to send your message. Would you like to send your message through online contact form?", "Contact Us", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If resContact = DialogResult.OK Then
                OpenAddress("http://www.velrotro.example/contact.php")
            End If

        Catch ex As Exception
            ' Exceptions thrown while posting or reading the reply land here and offer the same
            ' fallback.
            Me.Cursor = Cursors.Default

            Dim result As DialogResult = MessageBox.Show("Error occured. Would you like to send your message through online contact form?", "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)

            If result = DialogResult.OK Then
                OpenAddress("http://www.velrotro.example/contact.php")
            End If

        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Function ValidateEmail(ByVal strEmail As String) As Boolean
        Dim pattern As String = "^[a-zA-Z0-9](?:[\w\.-]*[a-zA-Z0-9])?@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(strEmail, pattern)
        If emailAddressMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
