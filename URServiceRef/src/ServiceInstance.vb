''' <summary>
''' The clients of the OnePortfolio services, each built from its client endpoint in the host's configuration.
''' </summary>
Public Class ServiceInstance

    Public Shared ReadOnly Property FendarenSecurityService() As OneportfolioSecurityService.SecurityServiceClient
        Get
            Return New OneportfolioSecurityService.SecurityServiceClient()
        End Get
    End Property

    Public Shared Function FendarenSettingService(ByVal userId As String, ByVal password As String) As OneportfolioSettingService.SettingServiceClient
        Dim client As New OneportfolioSettingService.SettingServiceClient()
        client.ClientCredentials.UserName.UserName = userId
        client.ClientCredentials.UserName.Password = password
        Return client
    End Function
End Class
