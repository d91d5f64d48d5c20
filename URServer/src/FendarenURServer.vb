' Hosts the server's WCF services in one process. Run reads the base address, builds one shared
' custom binding (gzip-wrapped binary encoding over HTTP or HTTPS, with message security),
' configures a ServiceHost per service through SetServiceHostSetting, and opens the hosts in turn.
' It then starts a one-minute timer that sweeps expired sessions. The security service gets a
' basic HTTP binding instead of the shared custom one. Shared static state holds the session
' collections and security settings that are loaded lazily and cached after the first read.
' StopService expects Run to have created every host, since it stops the timer and then closes
' each one.
Imports System.Data.SqlClient
Imports URServiceRef.ByDesign
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Runtime.Serialization
Imports Microsoft.VisualBasic
Imports System.IO.Directory
Imports System.IO.Path
Imports System.IO.File
Imports System.Timers
Imports System.ServiceModel.Description
Imports URServiceRef

''' <summary>
''' Data contract with two serialized members; Service1 reads BoolValue and appends to StringValue
''' of an instance passed to it.
''' </summary>
<DataContractAttribute()>
Public Class CompositeType

    <DataMemberAttribute()>
    Public Property BoolValue() As Boolean
        Get
            Return _BoolValue
        End Get
        Set(ByVal value As Boolean)
            _BoolValue = value
        End Set
    End Property

    <DataMemberAttribute()>
    Public Property StringValue() As String
        Get
            Return _StringValue
        End Get
        Set(ByVal value As String)
            _StringValue = value
        End Set
    End Property

    Private _BoolValue As Boolean
    Private _StringValue As String
End Class

Public Class FendarenURServer
    ''' <summary>
    ''' Drives CheckSessionTimer; its interval and handler are set in InitSessionTimer, not here.
    ''' </summary>
    Private TmrSession As New System.Timers.Timer()
    ''' <summary>
    ''' Holds only the throttling behavior of the host most recently passed to
    ''' SetServiceHostSetting, since each call overwrites it.
    ''' </summary>
    Private throttlingBehavior As ServiceThrottlingBehavior
    Private svAccountService As ServiceHost
    Private svUtilitiesService As ServiceHost
    Private svAgentService As ServiceHost
    Private svTransactionService As ServiceHost
    Private svGeneralService As ServiceHost
    Private svProcessingService As ServiceHost
    Private svSettingService As ServiceHost
    Private svSecurityService As ServiceHost
    Private svReportingService As ServiceHost
    ''' <summary>
    ''' Backing fields for the lazily created shared collections below; Nothing means not created
    ''' yet.
    ''' </summary>
    Private Shared _userSessionList As Concurrent.ConcurrentDictionary(Of String, UserSecurityInfo) = Nothing
    Private Shared _userSessionKicked As Concurrent.ConcurrentDictionary(Of String, String) = Nothing
    Private Shared _userSessionConcurrentLogin As List(Of UserSecurityInfo) = Nothing
    ''' <summary>
    ''' -1 marks the timeout as not yet loaded from settings; any value of 0 or above is treated as
    ''' cached.
    ''' </summary>
    Private Shared _sessiontTimeoutPeriod As Integer = -1
    ''' <summary>
    ''' Nothing marks these two settings as not yet loaded; assigning Nothing through the property
    ''' forces a reload on the next read.
    ''' </summary>
    Private Shared _ConcurrentSessionAllowed As Boolean? = Nothing
    Private Shared _EnableUserSession As Boolean? = Nothing

    ''' <summary>
    ''' Set by Run from the base address scheme and read by SetServiceHostSetting to pick the
    ''' metadata binding, so Run sets it before configuring any host.
    ''' </summary>
    Private Shared _HttpsEnabled As Boolean = False

    ''' <summary>
    ''' Gets the list of concurrent session by its Account Code (as key in the dictionary)
    ''' </summary>
    ''' <value>Dictionary object for fast lookup in multithread environment</value>
    ''' <returns>Currently logged in Account Codes by session data: User code, Last login time, etc...</returns>
    Public Shared ReadOnly Property userSessionList() As Concurrent.ConcurrentDictionary(Of String, UserSecurityInfo)
        Get
            If _userSessionList Is Nothing Then
                ' CompareExchange stores the new dictionary only if the field is still Nothing, so
                ' callers racing on first access all end up with the same instance; a losing
                ' caller's dictionary is discarded.
                System.Threading.Interlocked.CompareExchange(_userSessionList, New Concurrent.ConcurrentDictionary(Of String, UserSecurityInfo), Nothing)
            End If
            Return _userSessionList
        End Get
    End Property

    ''' <summary>
    ''' Gets all list of current concurrent session kicked due to another traffic of login 
    ''' </summary>
    ''' <value>Dictionary object for fast lookup in multithread environment</value>
    ''' <returns>List of session User Code and current status (KICKED OFF) </returns>
    Public Shared ReadOnly Property userSessionKicked() As Concurrent.ConcurrentDictionary(Of String, String)
        Get
            If _userSessionKicked Is Nothing Then
                ' Same race-free first creation as userSessionList.
                System.Threading.Interlocked.CompareExchange(_userSessionKicked, New Concurrent.ConcurrentDictionary(Of String, String), Nothing)
            End If
            Return _userSessionKicked
        End Get
    End Property


    ''' <summary>
    ''' Gets the list of all concurrent session currently being logged in
    ''' </summary>
    ''' <value>A LIST object</value>
    ''' <returns>List of object indicates a currently logged in object</returns>
    Public Shared ReadOnly Property userSessionConcurrentLogin() As List(Of UserSecurityInfo)
        Get
            If _userSessionConcurrentLogin Is Nothing Then
                ' Same race-free first creation as userSessionList.
                System.Threading.Interlocked.CompareExchange(_userSessionConcurrentLogin, New List(Of UserSecurityInfo), Nothing)
            End If
            Return _userSessionConcurrentLogin
        End Get
    End Property

    ''' <summary>
    ''' Session timeout: if a session has expired 
    ''' </summary>
    ''' <remarks>Setting name: Security_SessionExpiredPeriod</remarks>
    Public Shared Property sessiontTimeoutPeriod As Integer
        Get
            ' Cached once loaded, e.g. a setting of "20" is parsed on the first read and returned
            ' from the field afterwards without another settings lookup.
            If (_sessiontTimeoutPeriod >= 0) Then
                Return _sessiontTimeoutPeriod
            End If

            ' TryParse writes straight into the backing field; on failure the field is set to 0,
            ' which caches 0 so the setting is not read again.
            If Integer.TryParse(FendarenUtility.GetSetting(g_CompanyID, "Security_SessionExpiredPeriod"), _sessiontTimeoutPeriod) Then
                Return _sessiontTimeoutPeriod
            Else
                _sessiontTimeoutPeriod = 0
                Return _sessiontTimeoutPeriod
            End If
        End Get
        Set(value As Integer)
            _sessiontTimeoutPeriod = value
        End Set
    End Property

    ''' <summary>
    ''' Setting value: Concurrent session allowed (true/false)
    ''' </summary>
    ''' <remarks>Setting name: Security_ConSession </remarks>
    Public Shared Property ConcurrentSessionAllowed As Boolean?
        Get
            If (_ConcurrentSessionAllowed IsNot Nothing) Then
                Return _ConcurrentSessionAllowed
            End If
            Dim v = FendarenUtility.GetSetting(g_CompanyID, "Security_ConSession")
            Dim outValue As Boolean = False
            ' Boolean.TryParse accepts only "True" or "False" in any letter case; anything else,
            ' such as "1", falls through to the cached default of True.
            If (Boolean.TryParse(v, outValue)) Then
                _ConcurrentSessionAllowed = outValue
                Return _ConcurrentSessionAllowed
            Else
                _ConcurrentSessionAllowed = True
                Return _ConcurrentSessionAllowed
            End If
        End Get
        Set(value As Boolean?)
            _ConcurrentSessionAllowed = value
        End Set
    End Property

    ''' <summary>
    ''' Setting value: Enable user session allowed (true/false)
    ''' </summary>
    ''' <remarks>Setting name: Security_EnableUserSession </remarks>
    Public Shared Property EnableUserSession As Boolean?
        Get
            If (_EnableUserSession IsNot Nothing) Then
                Return _EnableUserSession
            End If

            Dim v = FendarenUtility.GetSetting(g_CompanyID, "Security_EnableUserSession")
            Dim outValue As Boolean = True
            ' Same parsing as ConcurrentSessionAllowed; an unparseable value caches True, so user
            ' sessions stay enabled unless the setting reads False.
            If (Boolean.TryParse(v, outValue)) Then
                _EnableUserSession = outValue
                Return _EnableUserSession
            Else
                _EnableUserSession = True
                Return _EnableUserSession
            End If
        End Get
        Set(value As Boolean?)
            _EnableUserSession = value
        End Set
    End Property

    ''' <summary>
    ''' Applies the common configuration to one host: the shared metadata behavior, header
    ''' extraction, the service endpoint on the shared binding, username validation, a metadata
    ''' exchange endpoint, the service certificate and throttling limits. It runs before the host is
    ''' opened, as WCF builds the runtime from the description at Open.
    ''' </summary>
    Private Sub SetServiceHostSetting(ByRef SH As ServiceHost, ServiceInterface As Type, Ba As ServiceMetadataBehavior, ByVal customBinding1 As CustomBinding, ByVal Va As ClassValidator, ByVal Address As String)
        ' The same ServiceMetadataBehavior instance is added to every host configured here, so its
        ' HttpGet and HttpsGet flags apply to all of them.
        SH.Description.Behaviors.Add(Ba)

        'extract header
        SH.Description.Behaviors.Add(New ExtractHeadersBehaviourExtension())

        ' The endpoint is added with an empty relative address and then given the full address
        ' explicitly, with a DNS identity naming the same subject as the certificate loaded below
        ' so clients can match the two.
        SH.AddServiceEndpoint(ServiceInterface, customBinding1, "").Address = New EndpointAddress(New Uri(Address), EndpointIdentity.CreateDnsIdentity("FendarenCA"))
        ' Mono ignores IContractBehavior attributes on the contract interface (ExceptionShielding): add them to the endpoint.
        For Each behavior As IContractBehavior In ServiceInterface.GetCustomAttributes(GetType(IContractBehavior), True)
            ' Endpoints(0) is the service endpoint just added, the first on a fresh host; the
            ' Contains check on the type prevents adding a second behavior of the same type, which
            ' the keyed collection would reject.
            If Not SH.Description.Endpoints(0).Contract.Behaviors.Contains(behavior.GetType()) Then SH.Description.Endpoints(0).Contract.Behaviors.Add(behavior)
        Next

        ' Every incoming username and password on this host is checked by the shared
        ' ClassValidator instance.
        SH.Credentials.UserNameAuthentication.UserNamePasswordValidationMode = System.ServiceModel.Security.UserNamePasswordValidationMode.Custom
        SH.Credentials.UserNameAuthentication.CustomUserNamePasswordValidator = Va


        If _HttpsEnabled Then
            ' The metadata endpoint uses the relative address MEX, resolved against the host's
            ' base address, so its binding must match the base address scheme.
            SH.AddServiceEndpoint(GetType(IMetadataExchange), MetadataExchangeBindings.CreateMexHttpsBinding(), "MEX")
        Else
            SH.AddServiceEndpoint(GetType(IMetadataExchange), MetadataExchangeBindings.CreateMexHttpBinding(), "MEX")
        End If

        ' Looks up the certificate by subject name in the local machine's personal store; if none
        ' is found this throws, which Run's catch turns into an aborted startup.
        SH.Credentials.ServiceCertificate.SetCertificate(
            System.Security.Cryptography.X509Certificates.StoreLocation.LocalMachine,
            System.Security.Cryptography.X509Certificates.StoreName.My,
            System.Security.Cryptography.X509Certificates.X509FindType.FindBySubjectName,
            "FendarenCA")
        ' Mono does not put Credentials among the description's behaviors, so message security finds no certificate.
        If SH.Description.Behaviors.Find(Of ServiceCredentials)() Is Nothing Then SH.Description.Behaviors.Add(SH.Credentials)

        ' Reuses a throttling behavior already present, for example from configuration, rather
        ' than adding a second one of the same type.
        throttlingBehavior = SH.Description.Behaviors.Find(Of ServiceThrottlingBehavior)()

        If (throttlingBehavior Is Nothing) Then
            throttlingBehavior = New ServiceThrottlingBehavior()
            SH.Description.Behaviors.Add(throttlingBehavior)
        End If

        ' Limits are fixed here per host: at most 100 calls in progress, 500 service instances and
        ' 400 sessions.
        throttlingBehavior.MaxConcurrentCalls = 100
        throttlingBehavior.MaxConcurrentInstances = 500
        throttlingBehavior.MaxConcurrentSessions = 400

    End Sub

    ''' <summary>
    ''' Accepts a server certificate only when the TLS check reported no policy errors; Run
    ''' registers it process-wide for outgoing HTTPS connections made through ServicePointManager.
    ''' </summary>
    Private Shared Function ValidateRemoteCertificate(sender As Object, certificate As System.Security.Cryptography.X509Certificates.X509Certificate, chain As System.Security.Cryptography.X509Certificates.X509Chain, sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    ''' <summary>
    ''' Builds and opens all hosts; WriteToConsole only controls progress messages. On any failure
    ''' the hosts created so far are aborted, the error is logged and rethrown.
    ''' </summary>
    Public Sub Run(Optional WriteToConsole As Boolean = True)
        Try
            ' Create a Binding 
            Dim tbindName As String = My.Settings.URBaseWebServiceAddress

            'check https
            If tbindName.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                _HttpsEnabled = True
                System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf ValidateRemoteCertificate)

            Else
                _HttpsEnabled = False
            End If

            Dim validator As New ClassValidator

            Dim Ba As New ServiceMetadataBehavior
            ' Plain HTTP metadata GET is on only without HTTPS; with HTTPS the HTTPS GET flag is
            ' set further down instead.
            Ba.HttpGetEnabled = Not _HttpsEnabled


            ' Starts from the FendarenBinding configuration entry; the element order built below
            ' is security, encoding, transport, as WCF requires the transport element to be last.
            Dim customBinding1 As New CustomBinding("FendarenBinding")
            'gzip
            Dim transportBinding As New ServiceModel.Channels.HttpTransportBindingElement
            ' Gzip compression wraps the binary encoder, so messages are binary-encoded and then
            ' compressed.
            Dim gZipEncoding As New Microsoft.ServiceModel.Samples.GZipMessageEncodingBindingElement(New BinaryMessageEncodingBindingElement)
            customBinding1.Elements.Add(gZipEncoding)

            Dim BasicHttpBinding As ServiceModel.HttpBindingBase
            ' BasicHttpBinding serves only the security service; the HTTP transport created above
            ' is replaced here by an HTTPS one before its size limit is set and it is added to the
            ' binding.
            If _HttpsEnabled Then
                Ba.HttpsGetEnabled = True
                BasicHttpBinding = New ServiceModel.BasicHttpsBinding
                transportBinding = New ServiceModel.Channels.HttpsTransportBindingElement
            Else
                BasicHttpBinding = New ServiceModel.BasicHttpBinding
            End If

            'max size: 64Mb
            transportBinding.MaxReceivedMessageSize = 67108864

            ' Added after the encoding element so it ends up last in the stack.
            customBinding1.Elements.Add(transportBinding)
            ' Mono ignores the configuration name (so no security element) and fixes the scheme at construction, so
            ' AddServiceEndpoint finds no base address: rebuild from the elements, with FendarenBinding's security element.
            If customBinding1.Elements.Find(Of SecurityBindingElement)() Is Nothing Then customBinding1.Elements.Insert(0, SecurityBindingElement.CreateUserNameForCertificateBindingElement())
            ' Timeouts are set after this rebuild, because values set on the old instance would
            ' not carry over to the new one.
            customBinding1 = New CustomBinding(customBinding1.Name, customBinding1.Namespace, customBinding1.Elements.ToArray())

            'Timeout in minutes
            Dim tmp_dblTimeout As UInt32 = My.Settings.ServiceTimeout

            ' ServiceTimeout is read as whole minutes, e.g. 5 gives five-minute close, send, open
            ' and receive timeouts.
            customBinding1.CloseTimeout = TimeSpan.FromMinutes(tmp_dblTimeout)
            customBinding1.SendTimeout = TimeSpan.FromMinutes(tmp_dblTimeout)
            customBinding1.OpenTimeout = TimeSpan.FromMinutes(tmp_dblTimeout)
            customBinding1.ReceiveTimeout = TimeSpan.FromMinutes(tmp_dblTimeout)


            ' Each host's base address and endpoint address are the same URL, the base address
            ' plus the .svc name, e.g. base/AccountService.svc.
            svAccountService = New ServiceHost(GetType(AccountService), New Uri() {New Uri(tbindName + "/AccountService.svc")})
            SetServiceHostSetting(svAccountService, GetType(IAccountService), Ba, customBinding1, validator, tbindName + "/AccountService.svc")

            svAgentService = New ServiceHost(GetType(AgentService), New Uri() {New Uri(tbindName + "/AgentService.svc")})
            SetServiceHostSetting(svAgentService, GetType(IAgentService), Ba, customBinding1, validator, tbindName + "/AgentService.svc")

            svUtilitiesService = New ServiceHost(GetType(UtilitiesService), New Uri() {New Uri(tbindName + "/UtilitiesService.svc")})
            SetServiceHostSetting(svUtilitiesService, GetType(IUtilitiesService), Ba, customBinding1, validator, tbindName + "/UtilitiesService.svc")

            svTransactionService = New ServiceHost(GetType(TransactionService), New Uri() {New Uri(tbindName + "/TransactionService.svc")})
            SetServiceHostSetting(svTransactionService, GetType(ITransactionService), Ba, customBinding1, validator, tbindName + "/TransactionService.svc")

            svGeneralService = New ServiceHost(GetType(GeneralService), New Uri() {New Uri(tbindName + "/GeneralService.svc")})
            SetServiceHostSetting(svGeneralService, GetType(IGeneralService), Ba, customBinding1, validator, tbindName + "/GeneralService.svc")

            svProcessingService = New ServiceHost(GetType(ProcessingService), New Uri() {New Uri(tbindName + "/ProcessingService.svc")})
            SetServiceHostSetting(svProcessingService, GetType(IProcessingService), Ba, customBinding1, validator, tbindName + "/ProcessingService.svc")

            svSettingService = New ServiceHost(GetType(SettingService), New Uri() {New Uri(tbindName + "/SettingService.svc")})
            SetServiceHostSetting(svSettingService, GetType(ISettingService), Ba, customBinding1, validator, tbindName + "/SettingService.svc")

            svReportingService = New ServiceHost(GetType(ReportingService), New Uri() {New Uri(tbindName + "/ReportingService.svc")})
            SetServiceHostSetting(svReportingService, GetType(IReportingService), Ba, customBinding1, validator, tbindName + "/ReportingService.svc")

            ' Picks which implementation backs the security endpoint; both are hosted under the
            ' same contract and address.
            If FendarenUtility.UseFendarenServerAuthentication() Then
                svSecurityService = New ServiceHost(GetType(SecurityServiceOnePortFolio), New Uri() {New Uri(tbindName + "/SecurityService.svc")})
            Else
                svSecurityService = New ServiceHost(GetType(SecurityService), New Uri() {New Uri(tbindName + "/SecurityService.svc")})
            End If

            ' The security host bypasses SetServiceHostSetting: it gets the shared metadata
            ' behavior but not the custom binding, username validator, certificate or throttling
            ' limits.
            svSecurityService.Description.Behaviors.Add(Ba)

            ' Uses BasicHttpBinding or BasicHttpsBinding, as chosen from the scheme above.
            svSecurityService.AddServiceEndpoint(GetType(ISecurityService), BasicHttpBinding, "")
            ' Mono ignores IContractBehavior attributes on the contract interface (ExceptionShielding): add them to the endpoint.
            For Each behavior As IContractBehavior In GetType(ISecurityService).GetCustomAttributes(GetType(IContractBehavior), True)
                If Not svSecurityService.Description.Endpoints(0).Contract.Behaviors.Contains(behavior.GetType()) Then svSecurityService.Description.Endpoints(0).Contract.Behaviors.Add(behavior)
            Next

            If _HttpsEnabled Then
                svSecurityService.AddServiceEndpoint(GetType(IMetadataExchange), MetadataExchangeBindings.CreateMexHttpsBinding(), "MEX")
            Else
                svSecurityService.AddServiceEndpoint(GetType(IMetadataExchange), MetadataExchangeBindings.CreateMexHttpBinding(), "MEX")
            End If

            If WriteToConsole Then
                Console.WriteLine("Services initialized.")
            End If
            'account service
            svAccountService.Open()

            If WriteToConsole Then
                Console.WriteLine("AccountService started.")

            End If
            ' Hosts open one after another; if any Open throws, those already open are aborted in
            ' the catch block along with the rest.
            svAgentService.Open()

            If WriteToConsole Then
                Console.WriteLine("AgentService started.")

            End If

            svUtilitiesService.Open()

            If WriteToConsole Then
                Console.WriteLine("UtilitiesService started.")
            End If

            svTransactionService.Open()

            If WriteToConsole Then
                Console.WriteLine("TransactionService started.")
            End If

            svGeneralService.Open()

            If WriteToConsole Then
                Console.WriteLine("GeneralService started.")
            End If

            svProcessingService.Open()

            If WriteToConsole Then
                Console.WriteLine("ProcessingService started.")
            End If


            svSettingService.Open()

            If WriteToConsole Then
                Console.WriteLine("SettingService started.")
            End If


            'security service
            svSecurityService.Open()

            If WriteToConsole Then
                Console.WriteLine("SecurityService started.")
            End If

            svReportingService.Open()

            If WriteToConsole Then
                Console.WriteLine("ReportingService started.")
            End If

            If WriteToConsole Then
                Console.WriteLine(vbCrLf + "All Services are active ..." + vbCrLf + "Press <Enter> to terminate the service")
            End If

            ' The session sweep starts only once every host has opened successfully.
            InitSessionTimer()


            Using eventLog As New EventLog("Application")
                eventLog.Source = "FendarenUnitRegService"
                eventLog.WriteEntry("All Service started at " + tbindName)
            End Using
        Catch e As Exception
            ' Hosts not yet created are Nothing and skipped; Abort tears a host down at once
            ' instead of waiting on open channels as Close would.
            For Each h As ServiceHost In New ServiceHost() {svAccountService, svAgentService, svUtilitiesService, svTransactionService, svGeneralService, svProcessingService, svSettingService, svSecurityService, svReportingService}
                If h IsNot Nothing Then h.Abort()
            Next
            Using eventLog As New EventLog("Application")
                eventLog.Source = "FendarenUnitRegService"
                eventLog.WriteEntry("Error happened when starting service : " + e.Message)
            End Using
            ' When the failure wraps another exception, the inner one is thrown instead, so
            ' callers see the underlying cause; otherwise the original is rethrown with its stack
            ' intact.
            If e.InnerException IsNot Nothing Then
                Throw e.InnerException
            End If
            Throw

        End Try


    End Sub

    Private Sub InitSessionTimer()
        ' 60000 ms, so expired sessions are swept once a minute; Elapsed runs on a thread-pool
        ' thread.
        TmrSession.Interval = 60000
        TmrSession.Enabled = True
        AddHandler TmrSession.Elapsed, AddressOf CheckSessionTimer
        TmrSession.Start()
    End Sub

    ''' <summary>
    ''' Removes every session whose idle time exceeds its own Timeout in minutes, e.g. LastAccess 25
    ''' minutes ago with Timeout 20 gives 25 &gt; 20 and the entry is removed; at 15 minutes it
    ''' stays.
    ''' </summary>
    Private Sub CheckSessionTimer(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Dim i As Integer = 0
        Dim objUserSec As UserSecurityInfo

        While (i < ClassSecurity.CurrentSessions.Count)
            objUserSec = CType(ClassSecurity.CurrentSessions.GetByIndex(i), UserSecurityInfo)
            If (DateTime.Now.Subtract(objUserSec.LastAccess).TotalMinutes > objUserSec.Timeout) Then 'check if the session exceeds the time out period then remove out of collection
                ' After RemoveAt the next entry shifts into index i, so i advances only when
                ' nothing was removed.
                ClassSecurity.CurrentSessions.RemoveAt(i)
            Else
                i = i + 1
            End If
        End While
    End Sub

    Public Sub StopService()
        ' The timer is stopped and its handler detached before the hosts close, so no further
        ' sweep starts during shutdown.
        TmrSession.Stop()
        RemoveHandler TmrSession.Elapsed, AddressOf CheckSessionTimer
        ' Hosts close in the same order Run opened them; each Close waits for calls in progress up
        ' to the binding's close timeout.
        svAccountService.Close()
        svAgentService.Close()
        svUtilitiesService.Close()
        svTransactionService.Close()
        svGeneralService.Close()
        svProcessingService.Close()
        svSettingService.Close()
        svSecurityService.Close()
        svReportingService.Close()
    End Sub

End Class
