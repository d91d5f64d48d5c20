Imports System.Web
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IdentityModel
Imports System.ServiceModel
Imports URServer.dsCISecurity


''' <summary>
''' Each call builds its own table adapter, attaches the connection from
''' FendarenCommon.GetConnection and then reads or saves one security or setting table, so no
''' adapter or connection is held between calls. The only shared state is the static session and
''' setting values on FendarenURServer, which the session methods and UpdateSetting read and reset.
''' </summary>
Public Class SettingService
    Implements ISettingService

    Public Function GetUserByID(ByVal v_sUserId As String) As dsCISecurity._UsersDataTable Implements ISettingService.GetUserByID
        Dim oAdp As New dsCISecurityTableAdapters._UsersTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        Return oAdp.GetDataByUserID(v_sUserId)
    End Function

    ''' <summary>
    ''' Writes every pending insert, update and delete in the table and logs them under the Enquiry
    ''' category, not Security, with no acting user passed; User_ChangePassword saves through here.
    ''' </summary>
    Public Sub Update_User(ByVal v_DT As dsCISecurity._UsersDataTable) Implements ISettingService.Update_User
        Dim oAdp As New dsCISecurityTableAdapters._UsersTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        oAdp.Connection = FendarenCommon.GetConnection
        ' The audit runs before Update because a successful Update normally accepts the row
        ' changes, after which the table no longer shows which rows were added, changed or
        ' deleted.
        ClassAudit.AuditLog(ClassAudit.Category.Enquiry, oAdp, "", v_DT, Nothing)
        'Run the Update to where the record should be changed
        oAdp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Same save as Update_User, but the acting user's id goes to AuditLog2. It has no Implements
    ''' clause, so it is reachable only through a SettingService reference, not through
    ''' ISettingService.
    ''' </summary>
    Public Sub Update_User2(ByVal v_DT As dsCISecurity._UsersDataTable, ByVal updatedByUserId As String)
        Dim oAdp As New dsCISecurityTableAdapters._UsersTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        oAdp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog2(updatedByUserId, ClassAudit.Category.Enquiry, oAdp, "", v_DT, Nothing)
        'Run the Update to where the record should be changed
        oAdp.Update(v_DT)
    End Sub

    Public Function GetUserRolebyUser(ByVal v_sUser As String) As dsCISecurity.UserRoleDataTable Implements ISettingService.GetUserRolebyUser
        Dim adp As New dsCISecurityTableAdapters.UserRoleTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetUserRolebyUserid(v_sUser)
    End Function

    Public Function GetUserRoleViewbyUserID(ByVal v_sUser As String) As dsCISecurity.v_UserRoleDataTable Implements ISettingService.GetUserRoleViewbyUserID
        Dim adp As New dsCISecurityTableAdapters.v_UserRoleTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetUserRolebyUserID(v_sUser)
    End Function

    Public Sub UpdateUserRole(ByVal v_DT As dsCISecurity.UserRoleDataTable) Implements ISettingService.UpdateUserRole
        Dim oAdp As New dsCISecurityTableAdapters.UserRoleTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        ' Role assignments, permissions, roles and role permissions are all audited under the
        ' Security category before saving, in the same audit-then-update order as Update_User.
        ClassAudit.AuditLog(ClassAudit.Category.Security, oAdp, "", v_DT, Nothing)
        oAdp.Update(v_DT)
    End Sub

    Public Function GetPermissionbyControlName(ByVal v_sControlname As String) As dsCISecurity.PermissionDataTable Implements ISettingService.GetPermissionbyControlName
        Dim adp As New dsCISecurityTableAdapters.PermissionTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByControlName(v_sControlname)
    End Function

    Public Function GetPermissionbyDesc(ByVal v_sDesc As String) As dsCISecurity.PermissionDataTable Implements ISettingService.GetPermissionbyDesc
        Dim adp As New dsCISecurityTableAdapters.PermissionTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByCtrlDesc(v_sDesc)
    End Function

    Public Function GetAllPermission() As dsCISecurity.PermissionDataTable Implements ISettingService.GetAllPermission
        Dim adp As New dsCISecurityTableAdapters.PermissionTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    Public Function GetRolePermissionViewbyRoleID(ByVal v_sRole As String) As dsCISecurity.v_RolePermissionDataTable Implements ISettingService.GetRolePermissionViewbyRoleID
        Dim adp As New dsCISecurityTableAdapters.v_RolePermissionTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetRolePermissionByRoleID(v_sRole)
    End Function

    Public Sub UpdatePermission(ByVal v_DT As dsCISecurity.PermissionDataTable) Implements ISettingService.UpdatePermission
        Dim oAdp As New dsCISecurityTableAdapters.PermissionTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Security, oAdp, "", v_DT, Nothing)
        oAdp.Update(v_DT)
    End Sub

    Public Function GetAllRole() As dsCISecurity.RoleDataTable Implements ISettingService.GetAllRole
        Dim adp As New dsCISecurityTableAdapters.RoleTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    Public Function GetRolebyID(ByVal v_sRole As String) As dsCISecurity.RoleDataTable Implements ISettingService.GetRolebyID
        Dim adp As New dsCISecurityTableAdapters.RoleTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByRole(v_sRole)
    End Function

    Public Function GetRolebyTitle(ByVal v_sTitle As String) As dsCISecurity.RoleDataTable Implements ISettingService.GetRolebyTitle
        Dim adp As New dsCISecurityTableAdapters.RoleTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByTitle(v_sTitle)
    End Function

    Public Sub UpdateRole(ByVal v_DT As dsCISecurity.RoleDataTable) Implements ISettingService.UpdateRole
        Dim oAdp As New dsCISecurityTableAdapters.RoleTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Security, oAdp, "", v_DT, Nothing)
        oAdp.Update(v_DT)
    End Sub

    Public Function GetRolePermissionbyID(ByVal v_sID As String) As dsCISecurity.RolePermissionDataTable Implements ISettingService.GetRolePermissionbyID
        Dim adp As New dsCISecurityTableAdapters.RolePermissionTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetDataByRole(v_sID)
    End Function

    Public Sub UpdateRolePermission(ByVal v_DT As dsCISecurity.RolePermissionDataTable) Implements ISettingService.UpdateRolePermission
        Dim oAdp As New dsCISecurityTableAdapters.RolePermissionTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        ClassAudit.AuditLog(ClassAudit.Category.Security, oAdp, "", v_DT, Nothing)
        oAdp.Update(v_DT)
    End Sub

    ''' <summary>
    ''' Returns every row in the restricted-password table with no filter; GetRSTPasswordByName is
    ''' the lookup for a single value.
    ''' </summary>
    Public Function Get_UserRestrictedPassword() As _UserRestrictedPasswordDataTable Implements ISettingService.Get_UserRestrictedPassword
        Dim adp As New dsCISecurityTableAdapters._UserRestrictedPasswordTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Connection = FendarenCommon.GetConnection
        Return adp.GetData
    End Function

    Public Function Get_UserPasswordHstByUserID(ByVal v_sUserID As String) As _UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserID
        Dim adp As New dsCISecurityTableAdapters._UserPasswordHstTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Connection = FendarenCommon.GetConnection
        ' The first query argument is the company's PasswordBarPreviousGen setting, read for
        ' g_CompanyID on every call and passed as it comes back. Only
        ' Get_UserPasswordHstByUserIDAll reads the user's history without that argument.
        Return adp.GetDataByUserIDTop(FendarenUtility.GetSetting(g_CompanyID, "PasswordBarPreviousGen"), v_sUserID)
    End Function

    Public Function Get_UserPasswordHstByUserIDAll(ByVal v_sUserID As String) As _UserPasswordHstDataTable Implements ISettingService.Get_UserPasswordHstByUserIDAll
        Dim adp As New dsCISecurityTableAdapters._UserPasswordHstTableAdapter
        adp.Connection = FendarenCommon.GetConnection
        adp.Connection = FendarenCommon.GetConnection
        Return adp.Get_UserPasswordHstbyUID(v_sUserID)
    End Function

    Public Sub Update_UserPasswordHst(ByVal v_DT As _UserPasswordHstDataTable) Implements ISettingService.Update_UserPasswordHst
        Dim oAdp As New dsCISecurityTableAdapters._UserPasswordHstTableAdapter
        oAdp.Connection = FendarenCommon.GetConnection
        oAdp.Connection = FendarenCommon.GetConnection
        ' Password history rows are saved without any audit call, unlike the user and security
        ' tables.
        oAdp.Update(v_DT)
    End Sub

    Public Function GetRSTPasswordByName(ByVal Pass As String) As _UserRestrictedPasswordDataTable Implements ISettingService.GetRSTPasswordByName
        ' The Using block disposes the adapter when the Return leaves it, so the returned data
        ' table stays usable after the adapter is gone.
        Using adp As New dsCISecurityTableAdapters._UserRestrictedPasswordTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            Return adp.GetDataByPass(Pass)
        End Using
    End Function

    ''' <summary>
    ''' Returns False both when the user id has no row and when the old password does not match, so
    ''' a caller cannot tell the two apart. Nothing is written in either case.
    ''' </summary>
    Public Function User_ChangePassword(ByVal userId As String, ByVal oldPassword As String, ByVal newPassword As String) As Boolean Implements ISettingService.User_ChangePassword
        Dim dtUserInfo = GetUserByID(userId)
        ' The user id is the hash key, so a stored hash only matches when the same user id was
        ' used to produce it. The same password under another user id goes through PasswordHash512
        ' with a different key.
        Dim hashedOldPassword = HashPassword(oldPassword, userId)

        ' The AndAlso stops an empty table before Item(0) is read. For example, an unknown id
        ' gives Count 0 and the method returns False without touching any row. Equals is an exact,
        ' case-sensitive string comparison of the two hashes.
        If dtUserInfo.Count > 0 AndAlso dtUserInfo.Item(0).Password.Equals(hashedOldPassword) Then
            ' The new password is hashed with the same user-id key, so the next change-password
            ' call can compare against it. Reset is cleared and the change time is taken from the
            ' system clock helper before the single save.
            dtUserInfo.Item(0).Password = HashPassword(newPassword, userId)
            dtUserInfo.Item(0).Reset = False
            dtUserInfo.Item(0).LastPasswordChange = FendarenUtility.g_dtSysNow()
            ' Saving through Update_User means the change is audited under the Enquiry category
            ' before the row is written.
            Update_User(dtUserInfo)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Hashing is left entirely to FendarenCommon.PasswordHash512; this method only passes the
    ''' password and key through.
    ''' </summary>
    Public Function HashPassword(ByVal passwordToHash As String, ByVal key As String) As String Implements ISettingService.HashPassword
        Return FendarenCommon.PasswordHash512(passwordToHash, key)
    End Function

    Public Function GetRoleReportPermission(ByVal qRole As String) As dsCISecurity.RoleReportPermissionDataTable Implements ISettingService.GetRoleReportPermission
        Using adp As New dsCISecurityTableAdapters.RoleReportPermissionTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            Return adp.GetDataByqRole(qRole)
        End Using
    End Function

    ''' <summary>
    ''' Saves role report permissions without an audit call, unlike UpdateRolePermission.
    ''' </summary>
    Public Sub UpdateRoleReportPermission(ByVal v_DT As dsCISecurity.RoleReportPermissionDataTable) Implements ISettingService.UpdateRoleReportPermission
        Using adp As New dsCISecurityTableAdapters.RoleReportPermissionTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            adp.Update(v_DT)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the adapter's refresh query for one role and returns nothing, so callers must read
    ''' again with GetRoleReportPermission to see the result.
    ''' </summary>
    Public Sub RoleReportPermission_RefreshPermission(ByVal qRole As String) Implements ISettingService.RoleReportPermission_RefreshPermission
        Using adp As New dsCISecurityTableAdapters.RoleReportPermissionTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            adp.RoleReportPermission_RefreshPermission(qRole)
        End Using
    End Sub

    Public Function GetSettingCategory() As _SettingCategoryDataTable Implements ISettingService.GetSettingCategory
        Using adp As New dsCISecurityTableAdapters._SettingCategoryTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            Return adp.GetData()
        End Using
    End Function

    Public Function GetSettingBySettingName(ByVal sName As String) As dsCISecurity._SettingDataTable Implements ISettingService.GetSettingBySettingName
        Using adp As New dsCISecurityTableAdapters._SettingTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            Return adp.GetDataBySettingName(sName)
        End Using
    End Function

    Public Function GetSettingBySettingType(ByVal sType As String) As dsCISecurity._SettingDataTable Implements ISettingService.GetSettingBySettingType
        Using adp As New dsCISecurityTableAdapters._SettingTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            Return adp.GetDataBySettingType(sType)
        End Using
    End Function

    ''' <summary>
    ''' Saves setting rows with a Setting-category audit first, then clears three cached static
    ''' values on FendarenURServer.
    ''' </summary>
    Public Sub UpdateSetting(ByVal d_DT As dsCISecurity._SettingDataTable) Implements ISettingService.UpdateSetting
        Using adp As New dsCISecurityTableAdapters._SettingTableAdapter With {.Connection = FendarenCommon.GetConnection}
            adp.Connection = FendarenCommon.GetConnection
            ClassAudit.AuditLog(ClassAudit.Category.Setting, adp, "", d_DT, Nothing)
            adp.Update(d_DT)
        End Using

        'reset static value
        FendarenURServer.ConcurrentSessionAllowed = Nothing
        ' The reset only runs after the Using block ends normally. If Update throws, the cached
        ' timeout, concurrency flag and session flag keep their old values. Here -1 and Nothing
        ' are the values written back in place of the cached ones.
        FendarenURServer.sessiontTimeoutPeriod = -1
        FendarenURServer.EnableUserSession = Nothing
    End Sub

    Public Function Get_UserSessions() As List(Of UserSecurityInfo) Implements ISettingService.Get_UserSessions
        Dim lstUserSecurityInfo As New List(Of UserSecurityInfo)
        ' The flag is read from the static value that UpdateSetting clears to Nothing. In this If
        ' test Nothing counts as False, so a cleared flag sends the call down the per-user
        ' dictionary branch.
        If FendarenURServer.ConcurrentSessionAllowed Then
            ' Returns the shared concurrent-login list object itself, so a caller holding it sees
            ' later additions and removals.
            Return FendarenURServer.userSessionConcurrentLogin
        Else
            ' Builds a new list from the dictionary's values, one entry per user key, so changes
            ' to the returned list do not affect userSessionList.
            For Each usr In FendarenURServer.userSessionList
                lstUserSecurityInfo.Add(usr.Value)
            Next
            Return lstUserSecurityInfo
        End If
    End Function
    ''' <summary>
    ''' The user is removed from userSessionList by id alone, whatever the address. From the
    ''' concurrent list, only entries matching both the id and the client address are removed.
    ''' </summary>
    Public Function RemoveUserSession(ByVal UserId As String, ByVal clientIpAddress As String) As Boolean Implements ISettingService.RemoveUserSession
        Dim userInfo As UserSecurityInfo = Nothing
        FendarenURServer.userSessionList.TryRemove(UserId, userInfo)

        Dim itemsRemovedFromUserSessionConcurrentLogin = FendarenURServer.userSessionConcurrentLogin.RemoveAll(Function(x) x.U_ID = UserId AndAlso x.clientIPAddress = clientIpAddress)
        ' The result reflects only the concurrent list. For example, a user present only in
        ' userSessionList is removed there, RemoveAll returns 0, and the method returns False.
        If itemsRemovedFromUserSessionConcurrentLogin > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
