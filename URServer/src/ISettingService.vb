' Declares the WCF contract for user, role, permission, password and setting data, and for live
' user sessions. Most reads return a typed table from the dsCISecurity dataset, and most writes
' are Subs that take the same table type back, so a client reads with a Get call, edits the rows,
' then sends the table to the matching Update call. Tables whose type begins with v_ have no
' Update operation here, so callers can only read them. Each operation declares ServiceFault as
' its fault, and the interface-level exception shielding passes exceptions from an implementation
' through the Enterprise Library shielding policy, so callers get a fault instead of the raw
' exception.
Imports System.Collections.Generic
Imports System.ServiceModel
Imports Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF

<ServiceContract()> _
<ExceptionShielding()> _
Public Interface ISettingService

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUserByID(ByVal v_sUserId As String) As dsCISecurity._UsersDataTable

    ''' <summary>
    ''' Takes a whole typed table, which travels with its schema and per-row states, so the
    ''' receiving side can tell new, changed and deleted rows apart. GetUserByID returns this same
    ''' table type.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub Update_User(ByVal v_DT As dsCISecurity._UsersDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUserRolebyUser(ByVal v_sUser As String) As dsCISecurity.UserRoleDataTable

    ''' <summary>
    ''' Returns the v_UserRole table; changes to a user's roles go through UpdateUserRole with the
    ''' UserRole table from GetUserRolebyUser instead.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUserRoleViewbyUserID(ByVal v_sUser As String) As dsCISecurity.v_UserRoleDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateUserRole(ByVal v_DT As dsCISecurity.UserRoleDataTable)

    ''' <summary>
    ''' Exposed as its own operation, so the plain password and the key both travel in the request
    ''' message.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function HashPassword(ByVal passwordToHash As String, ByVal key As String) As String

    ''' <summary>
    ''' Reports its outcome only through the Boolean return, so callers must check it; a False
    ''' result arrives as a normal reply, not as a fault.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function User_ChangePassword(ByVal userId As String, ByVal oldPassword As String, ByVal newPassword As String) As Boolean

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function Get_UserRestrictedPassword() As dsCISecurity._UserRestrictedPasswordDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function Get_UserPasswordHstByUserID(ByVal v_sUserID As String) As dsCISecurity._UserPasswordHstDataTable

    ''' <summary>
    ''' Returns the same table type as Get_UserPasswordHstByUserID, so either result can be handed
    ''' to Update_UserPasswordHst.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function Get_UserPasswordHstByUserIDAll(ByVal v_sUserID As String) As dsCISecurity._UserPasswordHstDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub Update_UserPasswordHst(ByVal v_DT As dsCISecurity._UserPasswordHstDataTable)

    ''' <summary>
    ''' Shares its table type with Get_UserRestrictedPassword but is filtered by the single value
    ''' passed in, not the whole list.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRSTPasswordByName(ByVal Pass As String) As dsCISecurity._UserRestrictedPasswordDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetPermissionbyControlName(ByVal v_sControlname As String) As dsCISecurity.PermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetPermissionbyDesc(ByVal v_sDesc As String) As dsCISecurity.PermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetAllPermission() As dsCISecurity.PermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRolePermissionViewbyRoleID(ByVal v_sRole As String) As dsCISecurity.v_RolePermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdatePermission(ByVal v_DT As dsCISecurity.PermissionDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetAllRole() As dsCISecurity.RoleDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRolebyID(ByVal v_sRole As String) As dsCISecurity.RoleDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRolebyTitle(ByVal v_sTitle As String) As dsCISecurity.RoleDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateRole(ByVal v_DT As dsCISecurity.RoleDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRolePermissionbyID(ByVal v_sID As String) As dsCISecurity.RolePermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateRolePermission(ByVal v_DT As dsCISecurity.RolePermissionDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetRoleReportPermission(ByVal qRole As String) As dsCISecurity.RoleReportPermissionDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateRoleReportPermission(ByVal v_DT As dsCISecurity.RoleReportPermissionDataTable)

    ''' <summary>
    ''' Returns nothing, so any change it makes to a role's report permissions shows only when
    ''' GetRoleReportPermission is called again for that role.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub RoleReportPermission_RefreshPermission(ByVal qRole As String)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSettingCategory() As dsCISecurity._SettingCategoryDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSettingBySettingType(ByVal sType As String) As dsCISecurity._SettingDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSettingBySettingName(ByVal sName As String) As dsCISecurity._SettingDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateSetting(ByVal d_DT As dsCISecurity._SettingDataTable)

    ''' <summary>
    ''' Returns a generic List; WCF describes it in metadata as a plain collection, so a generated
    ''' client proxy may expose it as an array unless it is set up to use List.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function Get_UserSessions() As List(Of UserSecurityInfo)

    ''' <summary>
    ''' Identifies the session by user ID and client IP address together and reports the result only
    ''' as a Boolean.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function RemoveUserSession(ByVal UserId As String, ByVal clientIpAddress As String) As Boolean


End Interface
