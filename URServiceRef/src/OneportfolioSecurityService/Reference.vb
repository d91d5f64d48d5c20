' Declares the client side of a remote security service: an enum of authentication outcomes and a
' WCF service contract whose operations a channel or proxy turns into SOAP request/reply messages.
' Each operation is declared twice, as a blocking method and as a Task-returning method with the
' same Action and ReplyAction, so both forms send and expect identical messages. The blocking
' forms declare ServiceFault as their fault contract and use XmlSerializer formatting. That
' formatting is why the enum carries an explicit XML type name and namespace, which must match the
' service's schema. The types hold no state, and any order of calls is left to the callers.
Option Strict On
Option Explicit On


Namespace OneportfolioSecurityService
    
    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ClassSecurity.AuthenticationResult", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc")>  _
    Public Enum ClassSecurityAuthenticationResult
        
        '''<remarks/>
        WrongUserPass
        
        '''<remarks/>
        Authorized
        
        '''<remarks/>
        UserLocked
        
        '''<remarks/>
        UserInActive
        
        '''<remarks/>
        UserNotInValidPeriod
        
        '''<remarks/>
        Canceled
        
        '''<remarks/>
        ErrorHappened
        
        '''<remarks/>
        LockNotActive
        
        '''<remarks/>
        ClientVersionInValid
        
        '''<remarks/>
        PasswordExpired
        
        '''<remarks/>
        ExceedInactivePeriod
        
        '''<remarks/>
        Dormant
        
        '''<remarks/>
        Suspended
    End Enum
    
    ''' <summary>
    ''' ConfigurationName is the key a client endpoint's contract setting must match. If the string
    ''' is renamed without updating configuration, endpoint lookup fails at channel creation. No
    ''' Namespace is given, so the contract uses WCF's default namespace, and every Action string
    ''' below is built from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="OneportfolioSecurityService.ISecurityService")>  _
    Public Interface ISecurityService
        
        ''' <summary>
        ''' Takes no arguments and returns a bare Integer rather than a response wrapper.
        ''' XmlSerializerFormat with SupportFaults makes fault details use XmlSerializer too, so a
        ''' ServiceFault sent by the server reaches the caller as a FaultException(Of ServiceFault)
        ''' instead of a plain FaultException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetAuthenticationPeriod", ReplyAction:="http://tempuri.org/ISecurityService/GetAuthenticationPeriodResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetAuthenticationPeriodServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetAuthenticationPeriod() As Integer
        
        ''' <summary>
        ''' Task-based twin of GetAuthenticationPeriod. The identical Action and ReplyAction let WCF
        ''' treat both methods as one operation, so changing one string without the other breaks
        ''' that pairing. Failures surface when the Task is awaited, not at the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetAuthenticationPeriod", ReplyAction:="http://tempuri.org/ISecurityService/GetAuthenticationPeriodResponse")>  _
        Function GetAuthenticationPeriodAsync() As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Returns the value the service reports as a Date, with no wrapper. Like every blocking
        ''' form here, the call holds the calling thread until the reply arrives or the binding's
        ''' send timeout expires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerTime", ReplyAction:="http://tempuri.org/ISecurityService/GetServerTimeResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetServerTimeServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetServerTime() As Date
        
        ''' <summary>
        ''' Awaitable form of GetServerTime, sharing its messages. It is useful where the caller
        ''' must not block, such as a UI thread, because the same round-trip cost applies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerTime", ReplyAction:="http://tempuri.org/ISecurityService/GetServerTimeResponse")>  _
        Function GetServerTimeAsync() As System.Threading.Tasks.Task(Of Date)
        
        ''' <summary>
        ''' Inputs travel in a single request object and results come back in a single response
        ''' object, the pattern every remaining operation follows. Changing a field in either type
        ''' changes the XML the server receives or sends, so both sides must agree.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/UpdateSession", ReplyAction:="http://tempuri.org/ISecurityService/UpdateSessionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/UpdateSessionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function UpdateSession(ByVal request As UpdateSessionRequest) As UpdateSessionResponse
        
        ''' <summary>
        ''' Asynchronous twin of UpdateSession. It carries only the OperationContract attribute, and
        ''' the shared Action and ReplyAction tie it to the blocking declaration above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/UpdateSession", ReplyAction:="http://tempuri.org/ISecurityService/UpdateSessionResponse")>  _
        Function UpdateSessionAsync(ByVal request As UpdateSessionRequest) As System.Threading.Tasks.Task(Of UpdateSessionResponse)
        
        ''' <summary>
        ''' Authentication request/reply operation. A ServiceFault reply arrives as a typed fault
        ''' exception, which is distinct from the authentication outcome a successful reply may
        ''' carry, so callers should handle both paths.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/Authentication", ReplyAction:="http://tempuri.org/ISecurityService/AuthenticationResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/AuthenticationServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function Authentication(ByVal request As AuthenticationRequest) As AuthenticationResponse
        
        ''' <summary>
        ''' Task-returning Authentication with the same message exchange. Awaiting it rethrows any
        ''' fault, including the typed ServiceFault, so try/catch around the Await covers the same
        ''' cases as around the blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/Authentication", ReplyAction:="http://tempuri.org/ISecurityService/AuthenticationResponse")>  _
        Function AuthenticationAsync(ByVal request As AuthenticationRequest) As System.Threading.Tasks.Task(Of AuthenticationResponse)
        
        ''' <summary>
        ''' Request/reply operation for per-form permissions. The request object must be filled in
        ''' before the call, because the contract passes the whole object as the message body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetUserFormPermission", ReplyAction:="http://tempuri.org/ISecurityService/GetUserFormPermissionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetUserFormPermissionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetUserFormPermission(ByVal request As GetUserFormPermissionRequest) As GetUserFormPermissionResponse
        
        ''' <summary>
        ''' Awaitable twin of GetUserFormPermission, sharing its Action and ReplyAction.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetUserFormPermission", ReplyAction:="http://tempuri.org/ISecurityService/GetUserFormPermissionResponse")>  _
        Function GetUserFormPermissionAsync(ByVal request As GetUserFormPermissionRequest) As System.Threading.Tasks.Task(Of GetUserFormPermissionResponse)
        
        ''' <summary>
        ''' Request/reply operation named for the client application version. Its reply can be
        ''' compared by the caller with its own version, since the outcome enum has a
        ''' ClientVersionInValid member for a rejected client.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetClientAppVersion", ReplyAction:="http://tempuri.org/ISecurityService/GetClientAppVersionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetClientAppVersionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetClientAppVersion(ByVal request As GetClientAppVersionRequest) As GetClientAppVersionResponse
        
        ''' <summary>
        ''' Asynchronous form of GetClientAppVersion. Cancellation is not part of the signature, so
        ''' an abandoned call still runs until its reply or timeout.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetClientAppVersion", ReplyAction:="http://tempuri.org/ISecurityService/GetClientAppVersionResponse")>  _
        Function GetClientAppVersionAsync(ByVal request As GetClientAppVersionRequest) As System.Threading.Tasks.Task(Of GetClientAppVersionResponse)
        
        ''' <summary>
        ''' Request/reply operation for the server name, using the same wrapper-type pattern and
        ''' ServiceFault contract as the other blocking forms.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerName", ReplyAction:="http://tempuri.org/ISecurityService/GetServerNameResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetServerNameServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetServerName(ByVal request As GetServerNameRequest) As GetServerNameResponse
        
        ''' <summary>
        ''' Task-returning twin of GetServerName with the same Action and ReplyAction.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerName", ReplyAction:="http://tempuri.org/ISecurityService/GetServerNameResponse")>  _
        Function GetServerNameAsync(ByVal request As GetServerNameRequest) As System.Threading.Tasks.Task(Of GetServerNameResponse)
        
        ''' <summary>
        ''' Blocking request/reply operation named GetServerLocal. Wrapper types carry its inputs
        ''' and outputs, and a ServiceFault may come back in place of the response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerLocal", ReplyAction:="http://tempuri.org/ISecurityService/GetServerLocalResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetServerLocalServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetServerLocal(ByVal request As GetServerLocalRequest) As GetServerLocalResponse
        
        ''' <summary>
        ''' Awaitable counterpart of GetServerLocal on the same message pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetServerLocal", ReplyAction:="http://tempuri.org/ISecurityService/GetServerLocalResponse")>  _
        Function GetServerLocalAsync(ByVal request As GetServerLocalRequest) As System.Threading.Tasks.Task(Of GetServerLocalResponse)
        
        ''' <summary>
        ''' Request/reply operation for domain information. It uses XmlSerializer formatting like
        ''' the rest, so the XML element names of the wrapper types define the wire shape.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetDomain", ReplyAction:="http://tempuri.org/ISecurityService/GetDomainResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetDomainServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetDomain(ByVal request As GetDomainRequest) As GetDomainResponse
        
        ''' <summary>
        ''' Asynchronous twin of GetDomain. Its matching Action string lets a service implementing
        ''' only one of the two forms serve both.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetDomain", ReplyAction:="http://tempuri.org/ISecurityService/GetDomainResponse")>  _
        Function GetDomainAsync(ByVal request As GetDomainRequest) As System.Threading.Tasks.Task(Of GetDomainResponse)
        
        ''' <summary>
        ''' Request/reply operation named GetRoleSource, declared with the shared ServiceFault
        ''' contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetRoleSource", ReplyAction:="http://tempuri.org/ISecurityService/GetRoleSourceResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/GetRoleSourceServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetRoleSource(ByVal request As GetRoleSourceRequest) As GetRoleSourceResponse
        
        ''' <summary>
        ''' Task-based form of GetRoleSource, sharing its messages.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/GetRoleSource", ReplyAction:="http://tempuri.org/ISecurityService/GetRoleSourceResponse")>  _
        Function GetRoleSourceAsync(ByVal request As GetRoleSourceRequest) As System.Threading.Tasks.Task(Of GetRoleSourceResponse)
        
        ''' <summary>
        ''' Blocking user-validation operation. It is separate from Authentication and has its own
        ''' Action and response type, so the two calls cannot be swapped on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/ValidateOnePortfolioUser", ReplyAction:="http://tempuri.org/ISecurityService/ValidateOnePortfolioUserResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/ValidateOnePortfolioUserServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ValidateOnePortfolioUser(ByVal request As ValidateOnePortfolioUserRequest) As ValidateOnePortfolioUserResponse
        
        ''' <summary>
        ''' Awaitable twin of the user-validation operation, pairing through identical Action and
        ''' ReplyAction values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/ValidateOnePortfolioUser", ReplyAction:="http://tempuri.org/ISecurityService/ValidateOnePortfolioUserResponse")>  _
        Function ValidateOnePortfolioUserAsync(ByVal request As ValidateOnePortfolioUserRequest) As System.Threading.Tasks.Task(Of ValidateOnePortfolioUserResponse)
        
        ''' <summary>
        ''' Request/reply operation that updates a user's role assignment. It waits for the server's
        ''' reply, so a returned response means the server processed the request rather than merely
        ''' received it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/UpdateUserRole", ReplyAction:="http://tempuri.org/ISecurityService/UpdateUserRoleResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/UpdateUserRoleServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function UpdateUserRole(ByVal request As UpdateUserRoleRequest) As UpdateUserRoleResponse
        
        ''' <summary>
        ''' Asynchronous form of UpdateUserRole on the same message exchange.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/UpdateUserRole", ReplyAction:="http://tempuri.org/ISecurityService/UpdateUserRoleResponse")>  _
        Function UpdateUserRoleAsync(ByVal request As UpdateUserRoleRequest) As System.Threading.Tasks.Task(Of UpdateUserRoleResponse)
        
        ''' <summary>
        ''' Request/reply operation deleting role assignments for a user identified in the request
        ''' object. A ServiceFault is the declared channel for server-side failures.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/DelUserRoleByUserID", ReplyAction:="http://tempuri.org/ISecurityService/DelUserRoleByUserIDResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/DelUserRoleByUserIDServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function DelUserRoleByUserID(ByVal request As DelUserRoleByUserIDRequest) As DelUserRoleByUserIDResponse
        
        ''' <summary>
        ''' Task-returning twin of DelUserRoleByUserID. Awaiting it is the only way to learn whether
        ''' the deletion failed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/DelUserRoleByUserID", ReplyAction:="http://tempuri.org/ISecurityService/DelUserRoleByUserIDResponse")>  _
        Function DelUserRoleByUserIDAsync(ByVal request As DelUserRoleByUserIDRequest) As System.Threading.Tasks.Task(Of DelUserRoleByUserIDResponse)
        
        ''' <summary>
        ''' Request/reply read of report-permission data, using the shared wrapper and fault
        ''' pattern.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_GetData", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_GetDataResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_GetDataServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function User_Role_ReportPermission_GetData(ByVal request As User_Role_ReportPermission_GetDataRequest) As User_Role_ReportPermission_GetDataResponse
        
        ''' <summary>
        ''' Awaitable form of the report-permission read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_GetData", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_GetDataResponse")>  _
        Function User_Role_ReportPermission_GetDataAsync(ByVal request As User_Role_ReportPermission_GetDataRequest) As System.Threading.Tasks.Task(Of User_Role_ReportPermission_GetDataResponse)
        
        ''' <summary>
        ''' Request/reply write of report-permission data. It returns a response type, unlike the
        ''' refresh operation below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_Update", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_UpdateResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_UpdateServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function User_Role_ReportPermission_Update(ByVal request As User_Role_ReportPermission_UpdateRequest) As User_Role_ReportPermission_UpdateResponse
        
        ''' <summary>
        ''' Asynchronous twin of the report-permission update.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_Update", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_UpdateResponse")>  _
        Function User_Role_ReportPermission_UpdateAsync(ByVal request As User_Role_ReportPermission_UpdateRequest) As System.Threading.Tasks.Task(Of User_Role_ReportPermission_UpdateResponse)
        
        ''' <summary>
        ''' A Sub with no inputs, yet still request/reply. It is not marked IsOneWay and it declares
        ''' a ReplyAction, so the caller blocks until an empty reply or a ServiceFault arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_RefreshData", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_RefreshDataResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_RefreshDataServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Sub User_Role_ReportPermission_RefreshData()
        
        ''' <summary>
        ''' The non-generic Task completes when the empty reply arrives. It carries no value, but it
        ''' faults if the server returns a ServiceFault.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_RefreshData", ReplyAction:="http://tempuri.org/ISecurityService/User_Role_ReportPermission_RefreshDataResponse")>  _
        Function User_Role_ReportPermission_RefreshDataAsync() As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Request/reply operation that runs a function selected by data inside the request object.
        ''' The contract gives no fixed list of functions, so caller and server must agree on the
        ''' request contents.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/ExecuteIntegrationFunction", ReplyAction:="http://tempuri.org/ISecurityService/ExecuteIntegrationFunctionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISecurityService/ExecuteIntegrationFunctionServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function ExecuteIntegrationFunction(ByVal request As ExecuteIntegrationFunctionRequest) As ExecuteIntegrationFunctionResponse
        
        ''' <summary>
        ''' Task-based twin of ExecuteIntegrationFunction and the last operation pair, sharing its
        ''' Action and ReplyAction.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISecurityService/ExecuteIntegrationFunction", ReplyAction:="http://tempuri.org/ISecurityService/ExecuteIntegrationFunctionResponse")>  _
        Function ExecuteIntegrationFunctionAsync(ByVal request As ExecuteIntegrationFunctionRequest) As System.Threading.Tasks.Task(Of ExecuteIntegrationFunctionResponse)
    End Interface
    
End Namespace
