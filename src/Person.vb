''' <summary>
''' An id and display name put straight into a ComboBox's Items; the combo shows Name through
''' ToString and the caller reads ID back from SelectedItem.
''' </summary>
Public Class Person
    Public ID As Single
    Public Name As String

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class
