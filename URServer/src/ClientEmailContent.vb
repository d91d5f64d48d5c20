''' <summary>
''' Property-only data holders for one client email: recipient and copy addresses, subject, body,
''' attachment password, user ID, and an array of key/value ClientEmailParameter pairs.
''' </summary>
Public Class ClientEmailContent
    Property clientCode As String
    Property emailAddress As String
    Property emailCc As String
    Property emailSubject As String
    Property emailBody As String
    Property reportParams As ClientEmailParameter()
    Property attachmentPassword As String
    Property userId As String
End Class

Public Class ClientEmailParameter
    Property key As String
    Property value As String
End Class
