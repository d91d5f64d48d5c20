Imports System.IdentityModel.Selectors

''' <summary>
''' Serves as the WCF validator for custom user name and password authentication.
''' </summary>
Public Class ClassValidator
    Inherits UserNamePasswordValidator

    Public Overrides Sub Validate(userName As String, password As String)

    End Sub
End Class
