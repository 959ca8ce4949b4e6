''' <summary>
''' Modal notice that a feature is not available in the running edition. ShowDialog shows the
''' general wording; ReportNA swaps in the report wording first. Buy Now opens the order page
''' through ModMain.BuyNow. Closing disposes the default instance, so the next use starts again
''' from the general wording.
''' </summary>
Public Class DialogNA

    ''' <summary>
    ''' Shows the notice for a report or chart the edition does not include; returns when the
    ''' dialog closes.
    ''' </summary>
    Public Sub ReportNA()
        LblTitle.Text = "Report not available"
        LblMsg.Text = "This report is not available in your edition of QualeTix." & vbCrLf & vbCrLf & _
            "Purchase or upgrade your license to create it."
        Me.ShowDialog()
    End Sub

    Private Sub btnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow.Click
        BuyNow("")
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DialogNA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
