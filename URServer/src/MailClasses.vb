''' <summary>
''' Property-only holders: an event/reason status pair, and a named byte payload.
''' </summary>
Public Class SendGridStatus
    Public Property _event As String
    Public Property reason As String
End Class

Public Class FileUploadContent
    Property fileName As String
    Property fileByte As Byte()
End Class
