''' <summary>
''' Shows the vendor's offer page in an embedded browser, starting the navigation when the form
''' loads. A "Please wait" label covers the browser until the page finishes loading, and closing the
''' form disposes it.
''' </summary>
Public Class DialogOffer

    Private Sub DialogOffer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub DialogOffer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.webOffer.Navigate("http://www.software-vendor.example/inventory/offer.php")
    End Sub

    Private Sub webOffer_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webOffer.DocumentCompleted
        LblWait.Hide()
    End Sub
End Class
