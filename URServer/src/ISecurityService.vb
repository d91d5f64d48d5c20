' Declares the WCF contract for sign-in and access control. It covers server time and
' authentication period queries, string-based and domain authentication returning an
' AuthenticationResult, per-user form permission lookup, event logging, user import, and
' authentication log updates. Errors from the authentication calls come back through a ByRef
' string as well as through faults.
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

<ServiceContract>
<Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF.ExceptionShielding>
Public Interface ISecurityService
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAuthenticationPeriod() As Integer

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetServerTime() As Date

    ''' <summary>
    ''' The error message returns through r_sErrMesg in the reply. The IP address and machine name
    ''' are whatever the client sends.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function Authentication(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String) As ClassSecurity.AuthenticationResult

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function AuthenticationByDomain(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String, v_UseSSO As Boolean) As ClassSecurity.AuthenticationResult

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetUserFormPermission(ByVal UserID As String, ByVal FormName As String) As dsCISecurity.v_UserRolePermissionDataTable

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub DBEventLog(ByVal v_sEventType As String, ByVal v_sEventPC As String, ByVal v_sEventDesc As String, ByVal v_sMethod As String, ByVal v_sEventNum As String, ByVal v_sSource As String, ByVal UserId As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function ImportUsersFromExternalServer(ByVal userId As String) As String


    ''' <summary>
    ''' Takes an AuthenticationResult of the same type the authentication operations return,
    ''' together with the user ID, IP address and machine name to record.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub Update_UserAuthenticationLog(ByVal v_Aut_Result As ClassSecurity.AuthenticationResult, ByVal v_UserID As String,
                                     ByVal v_IPAddress As String, ByVal v_MachineName As String)

End Interface
