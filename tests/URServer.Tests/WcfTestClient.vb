''' <summary>
''' Clients of the server's gzip hosts, built as the server's own clients are: user name over certificate message
''' security (the host's DNS identity FendarenCA), gzip over binary, HTTP.
''' </summary>
Public Module WcfTestClient

    Public Function Create(Of TContract)(address As String, userName As String, Optional password As String = "") As TContract
        Dim binding As New CustomBinding(SecurityBindingElement.CreateUserNameForCertificateBindingElement(),
            New Microsoft.ServiceModel.Samples.GZipMessageEncodingBindingElement(New BinaryMessageEncodingBindingElement()),
            New HttpTransportBindingElement With {.MaxReceivedMessageSize = 67108864})
        Dim factory As New ChannelFactory(Of TContract)(binding, New EndpointAddress(New Uri(address), EndpointIdentity.CreateDnsIdentity("FendarenCA")))
        factory.Credentials.UserName.UserName = userName
        factory.Credentials.UserName.Password = password
        ' The server's self-signed certificate, taken from the same machine store.
        factory.Credentials.ServiceCertificate.SetDefaultCertificate(StoreLocation.LocalMachine, StoreName.My, X509FindType.FindBySubjectName, "FendarenCA")
        factory.Credentials.ServiceCertificate.Authentication.CertificateValidationMode = System.ServiceModel.Security.X509CertificateValidationMode.None
        Return factory.CreateChannel()
    End Function

End Module
