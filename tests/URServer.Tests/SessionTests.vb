''' <summary>The host's addresses and stop, the session checks on every call, live sessions, the
''' directory sign-in, through the running server.</summary>
<Collection("Server")>
Public Class SessionTests

    ''' <summary>A SettingService call carrying the "sessionHeader" header "user;ip" as the client adds it. True when it
    ''' runs; False when the session check refuses it (Mono sends that refusal as an unsecured fault, which the client's
    ''' message security rejects with InvalidOperationException).</summary>
    Private Shared Function Passes(user As String, ip As String) As Boolean
        Dim client = Service(Of ISettingService)("SettingService")
        ' The header exists only inside this OperationContextScope, so it is attached to this one
        ' call alone. Its name, empty namespace and user;ip form must match what the host reads.
        Using New OperationContextScope(CType(client, IContextChannel))
            OperationContext.Current.OutgoingMessageHeaders.Add(MessageHeader.CreateHeader("sessionHeader", String.Empty, user & ";" & ip))
            Try
                ' Only whether this call returns matters, not its result.
                client.GetSettingCategory()
                Return True
            Catch ex As InvalidOperationException
                Return False
            End Try
        End Using
    End Function

    Private Shared Function LogIn(user As String, password As String, ip As String, Optional byDomain As Boolean = False) As ClassSecurity.AuthenticationResult
        Dim message As String = ""
        Dim client = Basic(Of ISecurityService)("SecurityService")
        ' byDomain selects the directory sign-in instead of the local one.
        If byDomain Then Return client.AuthenticationByDomain(LoginString(user, password), ip, "test", message, False)
        Return client.Authentication(LoginString(user, password), ip, "test", message)
    End Function

    ''' <summary>Changes a setting through SettingService.UpdateSetting, which also drops the host's cached session settings.</summary>
    Private Shared Sub SetSetting(name As String, value As String)
        Dim client = Service(Of ISettingService)("SettingService")
        ' Reads the one row by name, edits it and saves it, which also drops the cache. The
        ' setting must already exist, or indexing row zero fails.
        Dim setting = client.GetSettingBySettingName(name)
        setting(0).S_Value = value
        client.UpdateSetting(setting)
    End Sub

    ''' <summary>A local user, active from 1 Jan 2026, with no name.</summary>
    Private Shared Sub AddUser(id As String, password As String)
        Using cn = FendarenCommon.GetConnection()
            cn.Open()
            ' Plain SQL fills in only these columns. The single @d parameter supplies every date
            ' column except EndDate.
            Using cmd As New SqlCommand("INSERT INTO _Users (qUserID, Password, CreatedDate, qCompanyID, LastPasswordChange, StartDate, EndDate, LastLogin, LastKeyInDate) VALUES (@id, @pw, @d, 'UR01', @d, @d, '2999-12-31', @d, @d)", cn)
                cmd.Parameters.AddWithValue("@id", id)
                ' Hashed with the user id as the second input, the same way the other test file
                ' does it.
                cmd.Parameters.AddWithValue("@pw", FendarenCommon.PasswordHash512(password, id))
                cmd.Parameters.Add("@d", SqlDbType.DateTime).Value = #1/1/2026#
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Function HasSession(user As String, ip As String) As Boolean
        ' Matches both the user and the client address, so the same user's sessions from other
        ' tests' addresses do not count.
        Return Service(Of ISettingService)("SettingService").Get_UserSessions().Any(Function(s) s.U_ID = user AndAlso s.clientIPAddress = ip)
    End Function

    <Fact>
    Public Sub EveryServiceAddressAnswers()
        ' Makes one call to each service address. The HOST0 codes are expected to match nothing,
        ' so an empty result still proves the call went through.
        Assert.NotNull(Service(Of IAccountService)("AccountService").GetSwitchGroup())
        Assert.Equal(0, Service(Of IAgentService)("AgentService").GetAgentbyAgentCode("HOST0").Count)
        Assert.True(Service(Of IUtilitiesService)("UtilitiesService").GlobalData().Count > 0)
        Assert.NotNull(Service(Of ITransactionService)("TransactionService").GetTransferPad())
        Assert.NotNull(Service(Of IGeneralService)("GeneralService").GetEmailSetting())
        Assert.Equal(0, Service(Of IProcessingService)("ProcessingService").GetAccountByFundProcess("HOST0", "HOST0", "HOST0", #1/31/2026#).Count)
        Assert.True(Service(Of ISettingService)("SettingService").GetSettingCategory().Count > 0)
        Assert.Contains("Initial Catalog=UNITREG", Service(Of IReportingService)("ReportingService").GetConnectionInfo())
        Assert.Equal(Date.Today, Basic(Of ISecurityService)("SecurityService").GetServerTime().Date)
        Assert.Equal("You entered: 1", Basic(Of IService1)("Service1").GetData(1))

    End Sub

    <Fact>
    Public Sub CallsWithoutALiveSessionAreRefused()
        ' With no log-in from this address yet, the call is refused. After logging in there, the
        ' same header passes.
        Assert.False(Passes("HOST2", "10.2.0.1"))
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, LogIn("admin", "admin123", "10.2.0.1"))
        Assert.True(Passes("admin", "10.2.0.1"))
    End Sub

    <Fact>
    Public Sub SessionIsRefusedAfterItsTimeout()
        ' With the period set to 1, a 62-second sleep is enough for the session to lapse. The
        ' Finally block restores 30 so that later tests keep their sessions.
        SetSetting("Security_SessionExpiredPeriod", "1")
        Try
            LogIn("admin", "admin123", "10.2.1.1")
            Assert.True(Passes("admin", "10.2.1.1"))
            Threading.Thread.Sleep(62000)
            Assert.False(Passes("admin", "10.2.1.1"))
            ' The expired session is also gone from the live list, not merely refused.
            Assert.False(HasSession("admin", "10.2.1.1"))
        Finally
            SetSetting("Security_SessionExpiredPeriod", "30")
        End Try
    End Sub

    <Fact>
    Public Sub SessionKickedByALogInElsewhereIsRefused()
        ' A user of its own: the host keeps one kicked entry per user, from any earlier log-in elsewhere.
        AddUser("HOSTK", "Kick1")
        ' With concurrent sessions off, the second log-in from another address displaces the first
        ' one. The Finally block turns the setting back on.
        SetSetting("Security_ConSession", "False")
        Try
            LogIn("HOSTK", "Kick1", "10.2.2.1")
            LogIn("HOSTK", "Kick1", "10.2.2.2")
            Assert.False(Passes("HOSTK", "10.2.2.1"))
            Assert.True(Passes("HOSTK", "10.2.2.2"))
        Finally
            SetSetting("Security_ConSession", "True")
        End Try
    End Sub

    <Fact>
    Public Sub LiveSessionIsListedAndRemoved()
        LogIn("admin", "admin123", "10.3.0.1")
        Assert.True(HasSession("admin", "10.3.0.1"))
        Dim client = Service(Of ISettingService)("SettingService")
        ' Returns True only when a session was removed, so a second call on the same pair returns
        ' False.
        Assert.True(client.RemoveUserSession("admin", "10.3.0.1"))
        Assert.False(HasSession("admin", "10.3.0.1"))
        Assert.False(client.RemoveUserSession("admin", "10.3.0.1"))
        ' After removal, the header is refused just as it was before the log-in.
        Assert.False(Passes("admin", "10.3.0.1"))
    End Sub

    <Fact>
    Public Sub NewDirectoryUserIsCreatedWithItsGroupsAsRoles()
        Dim settings = Service(Of ISettingService)("SettingService")
        ' Precondition: the directory user has no local row yet, so the sign-in must create one.
        Assert.Equal(0, settings.GetUserByID("jdoe").Count)
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, LogIn("jdoe", "Secret1", "10.6.0.1", True))
        Dim user = settings.GetUserByID("jdoe")
        Assert.Equal({"John", "Doe", "jdoe@example.local"}, {user(0).FirstName, user(0).LastName, user(0).Email})
        ' Directory groups become role links. They are sorted here so the comparison does not
        ' depend on the order they are returned in.
        Assert.Equal({"Admins", "Dealers"}, settings.GetUserRolebyUser("jdoe").Select(Function(r) r.qRole).OrderBy(Function(r) r))
        Assert.True(HasSession("jdoe", "10.6.0.1"))
    End Sub

    <Fact>
    Public Sub KnownDirectoryUserSignsIn()
        ' The local row is created with the hash of an empty password. The directory password
        ' still signs in, so the local hash is not what this path checks.
        AddUser("mroe", "")
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, LogIn("mroe", "Secret2", "10.6.0.2", True))
        Dim settings = Service(Of ISettingService)("SettingService")
        ' The existing row is not overwritten with directory names, so its first name stays empty.
        Assert.Equal("", settings.GetUserByID("mroe")(0).FirstName)
        Assert.Equal({"Dealers"}, settings.GetUserRolebyUser("mroe").Select(Function(r) r.qRole))
    End Sub

    <Fact>
    Public Sub WrongDirectoryPasswordIsRefusedWithTheMessage()
        Dim message As String = ""
        Dim result = Basic(Of ISecurityService)("SecurityService").AuthenticationByDomain(LoginString("jdoe", "wrong"), "10.6.0.3", "test", message, False)
        ' A refused directory password comes back as ErrorHappened, with the directory's text
        ' placed in the message, rather than as WrongUserPass.
        Assert.Equal(ClassSecurity.AuthenticationResult.ErrorHappened, result)
        Assert.Equal("Invalid Credentials", message)
    End Sub
End Class
