Option Strict On
Option Explicit On


Namespace OneportfolioSecurityService
    
    ''' <summary>
    ''' Client proxy for the security service: every operation goes out through the one WCF channel
    ''' that ClientBase holds for this instance. Most operations come in two forms, a message form
    ''' that takes a request object and returns the response object, marked Advanced for editor
    ''' browsing, and a flat overload that fills a new request from its arguments. The flat form
    ''' casts Me to ISecurityService so the call lands on the message form, which passes it to
    ''' MyBase.Channel, then returns the single result field or nothing. Flat Async overloads return
    ''' the whole response task instead. A caller constructs the client, makes calls, then closes or
    ''' aborts it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SecurityServiceClient
        Inherits System.ServiceModel.ClientBase(Of URServiceRef.OneportfolioSecurityService.ISecurityService)
        Implements URServiceRef.OneportfolioSecurityService.ISecurityService
        
        ''' <summary>
        ''' Reads the client endpoint configured for ISecurityService. Construction fails when the
        ''' configuration holds no such endpoint, or holds more than one.
        ''' </summary>
        Public Sub New()
            ' Lookup is by contract type rather than by name, so a caller that has to choose among
            ' several ISecurityService endpoints in configuration must use one of the named
            ' overloads instead.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint name in the client configuration, or construction
        ''' throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' No network traffic happens during construction: ClientBase only prepares the channel
            ' factory from configuration, and the channel itself is created and opened on the
            ' first operation call.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviors come from the named endpoint; only the address is replaced. The
        ''' string must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Example: the same named endpoint can be pointed at a test server by passing that
            ' server's address here, leaving the configuration file unchanged.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the caller can pass an address that already carries
        ''' identity or headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The configured endpoint's address is ignored in favour of this EndpointAddress, so
            ' any identity it carries is the one used when the client checks the service.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Uses no configuration file. Timeouts, message size limits and security are only what the
        ''' binding passed in sets.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The binding must match what the service endpoint expects; a mismatch is not detected
            ' here but only when the first operation is called, because nothing is sent during
            ' construction.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The interface declares this operation without request or response messages, so there is
        ''' no message form and no flat overload; the integer comes straight from the channel's
        ''' reply.
        ''' </summary>
        Public Function GetAuthenticationPeriod() As Integer Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetAuthenticationPeriod
            ' Reading MyBase.Channel on the first operation call creates and opens the channel, so
            ' the first call on a new client also carries the cost of connecting.
            Return MyBase.Channel.GetAuthenticationPeriod
        End Function
        
        ''' <summary>
        ''' The task completes when the reply arrives. It faults with the same exceptions the
        ''' synchronous call would throw.
        ''' </summary>
        Public Function GetAuthenticationPeriodAsync() As System.Threading.Tasks.Task(Of Integer) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetAuthenticationPeriodAsync
            Return MyBase.Channel.GetAuthenticationPeriodAsync
        End Function
        
        ''' <summary>
        ''' The value comes from the server's clock, not this machine's.
        ''' </summary>
        Public Function GetServerTime() As Date Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerTime
            ' The value is read at the server and then crosses the network, so by the time it is
            ' returned it is already older by the round-trip delay.
            Return MyBase.Channel.GetServerTime
        End Function
        
        ''' <summary>
        ''' Same operation as GetServerTime in task form; the Date comes back directly, with no
        ''' response message to unwrap.
        ''' </summary>
        Public Function GetServerTimeAsync() As System.Threading.Tasks.Task(Of Date) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerTimeAsync
            Return MyBase.Channel.GetServerTimeAsync
        End Function
        
        ''' <summary>
        ''' Reached through ISecurityService with the request and response messages. It is hidden
        ''' from IntelliSense so callers use the flat overload, which builds the request.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_UpdateSession(ByVal request As URServiceRef.OneportfolioSecurityService.UpdateSessionRequest) As URServiceRef.OneportfolioSecurityService.UpdateSessionResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.UpdateSession
            ' The request must already be filled in; this member adds nothing to it and hands back
            ' the response exactly as the channel returns it.
            Return MyBase.Channel.UpdateSession(request)
        End Function
        
        ''' <summary>
        ''' Takes the one string the request needs, so callers never have to build an
        ''' UpdateSessionRequest themselves.
        ''' </summary>
        Public Sub UpdateSession(ByVal AuthenticationString As String)
            ' A fresh request is made on every call, so no field set during an earlier call can
            ' carry over into this one.
            Dim inValue As URServiceRef.OneportfolioSecurityService.UpdateSessionRequest = New URServiceRef.OneportfolioSecurityService.UpdateSessionRequest()
            inValue.AuthenticationString = AuthenticationString
            ' Goes through the interface so the request reaches the Implements member above,
            ' whatever that member's public name is. The response is discarded, so only an
            ' exception signals a failed session update.
            CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).UpdateSession(inValue)
        End Sub
        
        ''' <summary>
        ''' Under its prefixed public name this is callable directly as well as through
        ''' ISecurityService.UpdateSessionAsync, which is the route the flat overload below takes.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_UpdateSessionAsync(ByVal request As URServiceRef.OneportfolioSecurityService.UpdateSessionRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.UpdateSessionResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.UpdateSessionAsync
            Return MyBase.Channel.UpdateSessionAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds exactly the same request as the synchronous UpdateSession from the same
        ''' AuthenticationString.
        ''' </summary>
        Public Function UpdateSessionAsync(ByVal AuthenticationString As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.UpdateSessionResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.UpdateSessionRequest = New URServiceRef.OneportfolioSecurityService.UpdateSessionRequest()
            inValue.AuthenticationString = AuthenticationString
            ' Unlike the synchronous Sub, this returns the whole response message. Faults surface
            ' when the task is awaited.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).UpdateSessionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of Authentication; callers who want r_sErrMesg and AuthenticationResult
        ''' together, without a ByRef argument, can pass a filled AuthenticationRequest here and
        ''' read both from the response.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Authentication(ByVal request As URServiceRef.OneportfolioSecurityService.AuthenticationRequest) As URServiceRef.OneportfolioSecurityService.AuthenticationResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.Authentication
            Return MyBase.Channel.Authentication(request)
        End Function
        
        ''' <summary>
        ''' r_sErrMesg goes both ways. Its incoming value is sent with the request, then replaced by
        ''' the value in the response, even when that value is Nothing.
        ''' </summary>
        Public Function Authentication(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String, ByVal v_sClientAppVersion As String) As URServiceRef.OneportfolioSecurityService.ClassSecurityAuthenticationResult
            ' All five request fields are copied from the arguments before anything is sent; their
            ' order does not matter because nothing leaves the client until the interface call
            ' below.
            Dim inValue As URServiceRef.OneportfolioSecurityService.AuthenticationRequest = New URServiceRef.OneportfolioSecurityService.AuthenticationRequest()
            inValue.AuthenticationString = AuthenticationString
            inValue.v_sIPAddress = v_sIPAddress
            inValue.v_sMachineName = v_sMachineName
            ' Whatever the caller's variable holds is sent as well; for example, a message left
            ' over from an earlier failed login goes to the server unless the caller clears the
            ' variable first.
            inValue.r_sErrMesg = r_sErrMesg
            inValue.v_sClientAppVersion = v_sClientAppVersion
            ' Blocks until the reply arrives or the channel throws, for example on a timeout or a
            ' fault returned by the service. After a communication error or timeout the channel
            ' can be left faulted, and further calls on this instance then fail, so the caller
            ' replaces the client.
            Dim retVal As URServiceRef.OneportfolioSecurityService.AuthenticationResponse = CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).Authentication(inValue)
            ' Runs only after a reply arrives. If the call throws, r_sErrMesg keeps the value the
            ' caller passed in.
            r_sErrMesg = retVal.r_sErrMesg
            ' Of the response, only AuthenticationResult and the r_sErrMesg copied above reach the
            ' caller.
            Return retVal.AuthenticationResult
        End Function
        
        ''' <summary>
        ''' Has no flat overload and is not hidden. A ByRef argument would come back before the
        ''' reply, so callers build AuthenticationRequest themselves and read r_sErrMesg and
        ''' AuthenticationResult from the response.
        ''' </summary>
        Public Function AuthenticationAsync(ByVal request As URServiceRef.OneportfolioSecurityService.AuthenticationRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.AuthenticationResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.AuthenticationAsync
            ' Example: create an AuthenticationRequest, set AuthenticationString, v_sIPAddress,
            ' v_sMachineName, r_sErrMesg and v_sClientAppVersion, await this call, then read
            ' r_sErrMesg and AuthenticationResult from the response.
            Return MyBase.Channel.AuthenticationAsync(request)
        End Function
        
        ''' <summary>
        ''' Message form of GetUserFormPermission; the table comes back inside the response as
        ''' GetUserFormPermissionResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserFormPermission(ByVal request As URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest) As URServiceRef.OneportfolioSecurityService.GetUserFormPermissionResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetUserFormPermission
            Return MyBase.Channel.GetUserFormPermission(request)
        End Function
        
        ''' <summary>
        ''' Returns only the typed table from dsClSecurity carried in the response, not the response
        ''' message.
        ''' </summary>
        Public Function GetUserFormPermission(ByVal UserID As String, ByVal FormName As String) As URServiceRef.dsClSecurity.v_UserRolePermissionDataTable
            ' UserID and FormName are the only request fields set. Both are sent unchecked, so a
            ' Nothing FormName reaches the server as it is.
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest = New URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest()
            inValue.UserID = UserID
            inValue.FormName = FormName
            ' The result field is read in the same statement as the call. If the reply carries no
            ' table, Nothing is returned to the caller and no exception is raised here.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetUserFormPermission(inValue).GetUserFormPermissionResult
        End Function
        
        ''' <summary>
        ''' Task form of the message call. It resolves to the whole response, including
        ''' GetUserFormPermissionResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetUserFormPermissionAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetUserFormPermissionResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetUserFormPermissionAsync
            Return MyBase.Channel.GetUserFormPermissionAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request the same way as the synchronous overload. A field added to
        ''' GetUserFormPermissionRequest has to be set in both.
        ''' </summary>
        Public Function GetUserFormPermissionAsync(ByVal UserID As String, ByVal FormName As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetUserFormPermissionResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest = New URServiceRef.OneportfolioSecurityService.GetUserFormPermissionRequest()
            inValue.UserID = UserID
            inValue.FormName = FormName
            ' To get the same table the synchronous overload returns, await this task and read
            ' GetUserFormPermissionResult from the response.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetUserFormPermissionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of GetClientAppVersion; the response carries the string as
        ''' GetClientAppVersionResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetClientAppVersion(ByVal request As URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest) As URServiceRef.OneportfolioSecurityService.GetClientAppVersionResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetClientAppVersion
            Return MyBase.Channel.GetClientAppVersion(request)
        End Function
        
        ''' <summary>
        ''' Returns the version string the server reports, unwrapped from the response; it takes no
        ''' arguments because the request has nothing to fill.
        ''' </summary>
        Public Function GetClientAppVersion() As String
            ' No field of the request is set, yet the message object is still required because the
            ' operation takes a request message.
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest = New URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest()
            ' The reply is unwrapped immediately, so each call asks the server again and returns
            ' only the string.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetClientAppVersion(inValue).GetClientAppVersionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetClientAppVersionAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetClientAppVersionResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetClientAppVersionAsync
            Return MyBase.Channel.GetClientAppVersionAsync(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty request like the synchronous form, but the task resolves to the response
        ''' message, so the string is read from GetClientAppVersionResult.
        ''' </summary>
        Public Function GetClientAppVersionAsync() As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetClientAppVersionResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest = New URServiceRef.OneportfolioSecurityService.GetClientAppVersionRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetClientAppVersionAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of GetServerName; the request type has no fields set anywhere in this
        ''' class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetServerName(ByVal request As URServiceRef.OneportfolioSecurityService.GetServerNameRequest) As URServiceRef.OneportfolioSecurityService.GetServerNameResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerName
            Return MyBase.Channel.GetServerName(request)
        End Function
        
        ''' <summary>
        ''' Each call is a round trip to the server; nothing is cached here.
        ''' </summary>
        Public Function GetServerName() As String
            ' Same empty-request pattern as GetClientAppVersion: a new message, the interface
            ' call, then a single result field.
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetServerNameRequest = New URServiceRef.OneportfolioSecurityService.GetServerNameRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetServerName(inValue).GetServerNameResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetServerNameAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetServerNameRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetServerNameResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerNameAsync
            Return MyBase.Channel.GetServerNameAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form with no arguments; callers await it and read GetServerNameResult from the
        ''' response.
        ''' </summary>
        Public Function GetServerNameAsync() As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetServerNameResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetServerNameRequest = New URServiceRef.OneportfolioSecurityService.GetServerNameRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetServerNameAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of GetServerLocal, used by both flat overloads below through the interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetServerLocal(ByVal request As URServiceRef.OneportfolioSecurityService.GetServerLocalRequest) As URServiceRef.OneportfolioSecurityService.GetServerLocalResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerLocal
            Return MyBase.Channel.GetServerLocal(request)
        End Function
        
        ''' <summary>
        ''' Returns GetServerLocalResult as a String; the request sent is an empty
        ''' GetServerLocalRequest.
        ''' </summary>
        Public Function GetServerLocal() As String
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetServerLocalRequest = New URServiceRef.OneportfolioSecurityService.GetServerLocalRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetServerLocal(inValue).GetServerLocalResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetServerLocalAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetServerLocalRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetServerLocalResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetServerLocalAsync
            Return MyBase.Channel.GetServerLocalAsync(request)
        End Function
        
        ''' <summary>
        ''' Resolves to the response rather than the string, so callers read GetServerLocalResult
        ''' after awaiting.
        ''' </summary>
        Public Function GetServerLocalAsync() As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetServerLocalResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetServerLocalRequest = New URServiceRef.OneportfolioSecurityService.GetServerLocalRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetServerLocalAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of GetDomain; the string is carried back in GetDomainResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetDomain(ByVal request As URServiceRef.OneportfolioSecurityService.GetDomainRequest) As URServiceRef.OneportfolioSecurityService.GetDomainResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetDomain
            Return MyBase.Channel.GetDomain(request)
        End Function
        
        ''' <summary>
        ''' Each call sends a new empty GetDomainRequest and returns only GetDomainResult from the
        ''' reply.
        ''' </summary>
        Public Function GetDomain() As String
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetDomainRequest = New URServiceRef.OneportfolioSecurityService.GetDomainRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetDomain(inValue).GetDomainResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetDomainAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetDomainRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetDomainResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetDomainAsync
            Return MyBase.Channel.GetDomainAsync(request)
        End Function
        
        ''' <summary>
        ''' Task form; the awaited response holds the same GetDomainResult string the synchronous
        ''' overload returns.
        ''' </summary>
        Public Function GetDomainAsync() As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetDomainResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetDomainRequest = New URServiceRef.OneportfolioSecurityService.GetDomainRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetDomainAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of GetRoleSource; the response carries GetRoleSourceResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetRoleSource(ByVal request As URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest) As URServiceRef.OneportfolioSecurityService.GetRoleSourceResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetRoleSource
            Return MyBase.Channel.GetRoleSource(request)
        End Function
        
        ''' <summary>
        ''' Sends an empty GetRoleSourceRequest and returns GetRoleSourceResult, with nothing kept
        ''' on this instance between calls.
        ''' </summary>
        Public Function GetRoleSource() As String
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest = New URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetRoleSource(inValue).GetRoleSourceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetRoleSourceAsync(ByVal request As URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetRoleSourceResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.GetRoleSourceAsync
            Return MyBase.Channel.GetRoleSourceAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers await the response and read GetRoleSourceResult from it.
        ''' </summary>
        Public Function GetRoleSourceAsync() As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.GetRoleSourceResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest = New URServiceRef.OneportfolioSecurityService.GetRoleSourceRequest()
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).GetRoleSourceAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of ValidateOnePortfolioUser, taking a request with the four user fields
        ''' already set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ValidateOnePortfolioUser(ByVal request As URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest) As URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.ValidateOnePortfolioUser
            Return MyBase.Channel.ValidateOnePortfolioUser(request)
        End Function
        
        ''' <summary>
        ''' The four values are sent as given; nothing here checks for empty or Nothing values. Only
        ''' the Boolean result is kept from the response.
        ''' </summary>
        Public Function ValidateOnePortfolioUser(ByVal v_sUsername As String, ByVal v_sEmail As String, ByVal v_sFirstName As String, ByVal v_sLastname As String) As Boolean
            ' All four parameters are String, so swapping two of them still compiles and sends the
            ' values into the wrong fields; the order is v_sUsername, v_sEmail, v_sFirstName,
            ' v_sLastname.
            Dim inValue As URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest = New URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest()
            inValue.v_sUsername = v_sUsername
            inValue.v_sEmail = v_sEmail
            inValue.v_sFirstName = v_sFirstName
            inValue.v_sLastname = v_sLastname
            ' The Boolean is whatever the server replies; a failed call throws instead of
            ' returning False, so False always comes from the service.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).ValidateOnePortfolioUser(inValue).ValidateOnePortfolioUserResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ValidateOnePortfolioUserAsync(ByVal request As URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.ValidateOnePortfolioUserAsync
            Return MyBase.Channel.ValidateOnePortfolioUserAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the whole response, so callers read ValidateOnePortfolioUserResult from it.
        ''' </summary>
        Public Function ValidateOnePortfolioUserAsync(ByVal v_sUsername As String, ByVal v_sEmail As String, ByVal v_sFirstName As String, ByVal v_sLastname As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserResponse)
            ' Fills the same four fields in the same order as the synchronous overload.
            Dim inValue As URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest = New URServiceRef.OneportfolioSecurityService.ValidateOnePortfolioUserRequest()
            inValue.v_sUsername = v_sUsername
            inValue.v_sEmail = v_sEmail
            inValue.v_sFirstName = v_sFirstName
            inValue.v_sLastname = v_sLastname
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).ValidateOnePortfolioUserAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of UpdateUserRole; the response is returned but the flat Sub below ignores
        ''' it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateUserRole(ByVal request As URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest) As URServiceRef.OneportfolioSecurityService.UpdateUserRoleResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.UpdateUserRole
            Return MyBase.Channel.UpdateUserRole(request)
        End Function
        
        ''' <summary>
        ''' Nothing comes back, so an exception is the only sign the role change failed.
        ''' </summary>
        Public Sub UpdateUserRole(ByVal v_sUser As String, ByVal v_sRole As String)
            ' v_sUser and v_sRole are both String, so a swapped pair compiles and is sent as it
            ' is.
            Dim inValue As URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest = New URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest()
            inValue.v_sUser = v_sUser
            inValue.v_sRole = v_sRole
            ' The response from the interface call is discarded; the Sub returns once the reply
            ' arrives.
            CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).UpdateUserRole(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function UpdateUserRoleAsync(ByVal request As URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.UpdateUserRoleResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.UpdateUserRoleAsync
            Return MyBase.Channel.UpdateUserRoleAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers who need to know when the role change has finished await this task; any fault
        ''' surfaces at that await.
        ''' </summary>
        Public Function UpdateUserRoleAsync(ByVal v_sUser As String, ByVal v_sRole As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.UpdateUserRoleResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest = New URServiceRef.OneportfolioSecurityService.UpdateUserRoleRequest()
            inValue.v_sUser = v_sUser
            inValue.v_sRole = v_sRole
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).UpdateUserRoleAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of DelUserRoleByUserID, reachable through
        ''' ISecurityService.DelUserRoleByUserID as well as by this prefixed public name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_DelUserRoleByUserID(ByVal request As URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest) As URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.DelUserRoleByUserID
            Return MyBase.Channel.DelUserRoleByUserID(request)
        End Function
        
        ''' <summary>
        ''' Nothing comes back, so an exception is the only sign the delete failed.
        ''' </summary>
        Public Sub DelUserRoleByUserID(ByVal v_sUser As String)
            ' The request gets only v_sUser; no role is given, unlike UpdateUserRole.
            Dim inValue As URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest = New URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest()
            inValue.v_sUser = v_sUser
            CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).DelUserRoleByUserID(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_DelUserRoleByUserIDAsync(ByVal request As URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.DelUserRoleByUserIDAsync
            Return MyBase.Channel.DelUserRoleByUserIDAsync(request)
        End Function
        
        ''' <summary>
        ''' Same single-field request as the synchronous form; the task resolves to the response
        ''' message.
        ''' </summary>
        Public Function DelUserRoleByUserIDAsync(ByVal v_sUser As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest = New URServiceRef.OneportfolioSecurityService.DelUserRoleByUserIDRequest()
            inValue.v_sUser = v_sUser
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).DelUserRoleByUserIDAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of User_Role_ReportPermission_GetData; the typed table is carried in
        ''' User_Role_ReportPermission_GetDataResult.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_User_Role_ReportPermission_GetData(ByVal request As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest) As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_GetData
            Return MyBase.Channel.User_Role_ReportPermission_GetData(request)
        End Function
        
        ''' <summary>
        ''' Returns only the typed table from the response. The role id travels as a string.
        ''' </summary>
        Public Function User_Role_ReportPermission_GetData(ByVal qRoleId As String) As URServiceRef.dsClSecurity._User_Role_ReportPermission_GetDataDataTable
            Dim inValue As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest = New URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest()
            ' A numeric role id has to be converted by the caller first, for example 5 is passed
            ' as "5".
            inValue.qRoleId = qRoleId
            ' Unwrapped in the same statement as the call, as in GetUserFormPermission, so only
            ' the table reaches the caller.
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).User_Role_ReportPermission_GetData(inValue).User_Role_ReportPermission_GetDataResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_User_Role_ReportPermission_GetDataAsync(ByVal request As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_GetDataAsync
            Return MyBase.Channel.User_Role_ReportPermission_GetDataAsync(request)
        End Function
        
        ''' <summary>
        ''' Callers await the response and read User_Role_ReportPermission_GetDataResult to get the
        ''' table.
        ''' </summary>
        Public Function User_Role_ReportPermission_GetDataAsync(ByVal qRoleId As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataResponse)
            Dim inValue As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest = New URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_GetDataRequest()
            inValue.qRoleId = qRoleId
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).User_Role_ReportPermission_GetDataAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of User_Role_ReportPermission_Update; the request carries the table in its
        ''' data field.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_User_Role_ReportPermission_Update(ByVal request As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest) As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_Update
            Return MyBase.Channel.User_Role_ReportPermission_Update(request)
        End Function
        
        ''' <summary>
        ''' The table travels as a diffgram with its schema, so each row's state goes with it and
        ''' deleted rows are still sent. Serializing a DataTable throws when its TableName is empty,
        ''' so set one before calling.
        ''' </summary>
        Public Sub User_Role_ReportPermission_Update(ByVal data As System.Data.DataTable)
            Dim inValue As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest = New URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest()
            ' The whole table goes into the request, unchanged rows included; passing the result
            ' of GetChanges instead sends only added, modified and deleted rows. AcceptChanges on
            ' the local table before this call would remove deleted rows and mark every row
            ' Unchanged, so call it only after this returns.
            inValue.data = data
            CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).User_Role_ReportPermission_Update(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_User_Role_ReportPermission_UpdateAsync(ByVal request As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_UpdateAsync
            Return MyBase.Channel.User_Role_ReportPermission_UpdateAsync(request)
        End Function
        
        ''' <summary>
        ''' The diffgram and TableName rules of the synchronous overload apply here too.
        ''' </summary>
        Public Function User_Role_ReportPermission_UpdateAsync(ByVal data As System.Data.DataTable) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateResponse)
            ' Builds the same request as the synchronous overload; the table must not be changed
            ' until the task completes, since it is the object placed in the request.
            Dim inValue As URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest = New URServiceRef.OneportfolioSecurityService.User_Role_ReportPermission_UpdateRequest()
            inValue.data = data
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).User_Role_ReportPermission_UpdateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns nothing, so it calls the channel directly without request
        ''' or response messages.
        ''' </summary>
        Public Sub User_Role_ReportPermission_RefreshData() Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_RefreshData
            ' Reached directly through Channel, like GetAuthenticationPeriod and GetServerTime,
            ' which also have no message wrapper in the interface.
            MyBase.Channel.User_Role_ReportPermission_RefreshData
        End Sub
        
        ''' <summary>
        ''' The task carries no result and completes when the reply arrives.
        ''' </summary>
        Public Function User_Role_ReportPermission_RefreshDataAsync() As System.Threading.Tasks.Task Implements URServiceRef.OneportfolioSecurityService.ISecurityService.User_Role_ReportPermission_RefreshDataAsync
            ' Returns a plain Task, so callers await it only for completion or to observe a fault.
            Return MyBase.Channel.User_Role_ReportPermission_RefreshDataAsync
        End Function
        
        ''' <summary>
        ''' Message form of ExecuteIntegrationFunction; the request carries v_sFunction.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_ExecuteIntegrationFunction(ByVal request As URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest) As URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionResponse Implements URServiceRef.OneportfolioSecurityService.ISecurityService.ExecuteIntegrationFunction
            Return MyBase.Channel.ExecuteIntegrationFunction(request)
        End Function
        
        ''' <summary>
        ''' v_sFunction is sent as given. Nothing is returned, so only an exception shows the call
        ''' failed.
        ''' </summary>
        Public Sub ExecuteIntegrationFunction(ByVal v_sFunction As String)
            Dim inValue As URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest = New URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest()
            ' v_sFunction is the only request field set, and its text goes to the server
            ' unchanged.
            inValue.v_sFunction = v_sFunction
            ' The response from the interface call is dropped, so this Sub returns nothing once
            ' the reply arrives.
            CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).ExecuteIntegrationFunction(inValue)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OneportfolioSecurityService_ISecurityService_ExecuteIntegrationFunctionAsync(ByVal request As URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionResponse) Implements URServiceRef.OneportfolioSecurityService.ISecurityService.ExecuteIntegrationFunctionAsync
            Return MyBase.Channel.ExecuteIntegrationFunctionAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the response message, unlike the synchronous Sub.
        ''' </summary>
        Public Function ExecuteIntegrationFunctionAsync(ByVal v_sFunction As String) As System.Threading.Tasks.Task(Of URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionResponse)
            ' Builds the same single-field request as the synchronous Sub before handing it to the
            ' interface's task form.
            Dim inValue As URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest = New URServiceRef.OneportfolioSecurityService.ExecuteIntegrationFunctionRequest()
            inValue.v_sFunction = v_sFunction
            Return CType(Me,URServiceRef.OneportfolioSecurityService.ISecurityService).ExecuteIntegrationFunctionAsync(inValue)
        End Function
    End Class
    
End Namespace
