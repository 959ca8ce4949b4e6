''' <summary>
''' One attached file of an invoice or an item: the file name without its path and the file's
''' bytes, as kept in the attachments table (name, contents).
''' </summary>
Public Class Attachment
    Public Name As String
    Public Contents As Byte()

    Public Sub New()
    End Sub

    Public Sub New(ByVal Name As String, ByVal Contents As Byte())
        Me.Name = Name
        Me.Contents = Contents
    End Sub
End Class
