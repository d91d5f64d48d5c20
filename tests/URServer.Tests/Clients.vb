''' <summary>Clients of the running server, built as its own clients build them, and the client side of the login string.</summary>
Public Module Clients

    ''' <summary>A client of one of the eight gzip hosts (AccountService, AgentService, …), signed in as the given user.</summary>
    Public Function Service(Of TContract)(name As String, Optional userName As String = "admin") As TContract
        Return WcfTestClient.Create(Of TContract)(ServerFixture.BaseAddress & "/" & name & ".svc", userName)
    End Function

    ''' <summary>A client of a basic-HTTP host: SecurityService.svc or Service1.svc.</summary>
    Public Function Basic(Of TContract)(name As String) As TContract
        Return New ChannelFactory(Of TContract)(New BasicHttpBinding(), ServerFixture.BaseAddress & "/" & name & ".svc").CreateChannel()
    End Function

    ''' <summary>The authentication string the client sends: "time@@@" and the inner "user###password" string, each
    ''' TripleDES-encrypted (key: MD5 of the layer key) as ClassSecurity.GetUserInfo decrypts them.</summary>
    Public Function LoginString(user As String, password As String) As String
        Dim time As New Date(2026, 1, 2, 3, 4, 5)
        Dim inner = Encrypt(user & "###" & password, "<first-layer-key>GGG" & time.Hour & time.Minute)
        Return Encrypt(time.ToString("yyyy-MM-dd HH:mm:ss") & "@@@" & inner, "<second-layer-key>")
    End Function

    Private Function Encrypt(text As String, key As String) As String
        Using md5 As New Security.Cryptography.MD5CryptoServiceProvider, des As New Security.Cryptography.TripleDESCryptoServiceProvider
            des.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(key))
            des.Mode = Security.Cryptography.CipherMode.ECB
            des.Padding = Security.Cryptography.PaddingMode.PKCS7
            Dim bytes = Encoding.UTF8.GetBytes(text)
            Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(bytes, 0, bytes.Length))
        End Using
    End Function
End Module
