''' <summary>The host, its session checks, Service1 and the log-in, through the running server.</summary>
<Collection("Server")>
Public Class HostTests

    <Fact>
    Public Sub Service1AnswersAtItsAddress()
        ' Service1 echoes the number after "You entered: ", and with BoolValue True it appends
        ' "Suffix" to StringValue.
        Dim client = Basic(Of IService1)("Service1")
        Assert.Equal("You entered: 5", client.GetData(5))
        Dim composite = client.GetDataUsingDataContract(New CompositeType With {.BoolValue = True, .StringValue = "A"})
        Assert.Equal("ASuffix", composite.StringValue)
    End Sub

    <Fact>
    Public Sub AdminSignsInWithTheSeededPassword()
        Dim client = Basic(Of ISecurityService)("SecurityService")
        Dim message As String = ""
        ' The seeded admin password gives Authorized and a wrong one gives WrongUserPass; message
        ' is only the by-reference slot the call needs.
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, client.Authentication(LoginString("admin", "admin123"), "127.0.0.1", "test", message))
        Assert.Equal(ClassSecurity.AuthenticationResult.WrongUserPass, client.Authentication(LoginString("admin", "wrong"), "127.0.0.1", "test", message))
    End Sub

    <Fact>
    Public Sub SettingIsReadThroughTheSecuredGzipHost()
        Dim client = Service(Of ISettingService)("SettingService")
        ' Exactly one row must come back through that host for this setting name.
        Dim setting = client.GetSettingBySettingName("PasswordBarPreviousGen")
        Assert.Equal(1, setting.Count)
    End Sub
End Class
