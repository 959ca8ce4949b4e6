''' <summary>
''' Modal notice that the free version's record limit is reached. The caller names the kind of
''' record in Action ("Items", "Vendors", "invoices") before ShowDialog; the wording is built
''' from it when the dialog loads. Buy Now opens the order page through ModMain.BuyNow.
''' </summary>
Public Class DialogUR
    Public Action As String

    Private Sub DialogUR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim records As String = LCase(Action)
        If Len(records) < 1 Then records = "records"
        LblMsg.Text = "You have reached the maximum number of " & records & " allowed in the free version of QualeTix, so no more " & records & " can be added." & vbCrLf & vbCrLf & _
            "Purchase a license to remove this limit."
    End Sub

    Private Sub btnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow.Click
        BuyNow("")
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DialogUR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
