Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Data
Imports System.Data.SqlClient
Imports System.Transactions
Imports System.Data.Common
Imports System.Transactions.TransactionScopeOption
Imports System.Globalization
Imports URServer.FendarenCommon
Imports URServer.dsCISecurityTableAdapters

Public Class SecurityService
    Implements ISecurityService

    Public Function GetAuthenticationPeriod() As Integer Implements ISecurityService.GetAuthenticationPeriod
        ' The same constant, 1400, is returned to every caller; there is no lookup or
        ' configuration.
        Return 1400
    End Function

    Public Function GetServerTime() As Date Implements ISecurityService.GetServerTime
        ' Uses the server's local clock (Date.Now), not UTC.
        Return Date.Now
    End Function

    ''' <summary>
    ''' Decodes the authentication string into a user ID and password with
    ''' ClassSecurity.GetUserInfo. ClassSecurity.Authenticate then checks them together with the
    ''' caller's IP address and machine name. Only the ErrorHappened outcome writes to the Windows
    ''' event log and to r_sErrMesg; every other result returns with r_sErrMesg untouched. The
    ''' method is Overridable so a subclass can replace the whole check.
    ''' </summary>
    Public Overridable Function Authentication(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String) As ClassSecurity.AuthenticationResult Implements ISecurityService.Authentication
        Dim security = New ClassSecurity
        Dim userSecInfo As UserSecurityInfo = ClassSecurity.GetUserInfo(AuthenticationString)

        Dim result As ClassSecurity.AuthenticationResult = security.Authenticate(userSecInfo.U_ID, userSecInfo.Password, v_sIPAddress, v_sMachineName)
        If result = ClassSecurity.AuthenticationResult.ErrorHappened Then
            EventLog.WriteEntry("FendarenUnitRegistry", security.ErrorMessage)
            r_sErrMesg = security.ErrorMessage
        End If
        Return result
    End Function

    ''' <summary>
    ''' Authenticates against the directory over LDAP instead of a local password, then makes sure a
    ''' local user row exists. When configured, it also copies the user's directory groups into
    ''' local roles. Any exception is logged, and its message is returned in r_sErrMesg with
    ''' ErrorHappened.
    ''' </summary>
    Public Function AuthenticationByDomain(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String, ByVal v_UseSSO As Boolean) As ClassSecurity.AuthenticationResult Implements ISecurityService.AuthenticationByDomain
        Dim security = New ClassSecurity
        Try
            Dim userSecInfo As UserSecurityInfo = ClassSecurity.GetUserInfo(AuthenticationString)

            Dim _path2 As String = "LDAP://" + FendarenUtility.GetSetting(g_CompanyID, "Domain")
            Dim roleSource = FendarenUtility.GetSetting(g_CompanyID, "RoleSource ")
            Dim entryPath = _path2
            Dim directoryEntrynew As DirectoryServices.DirectoryEntry
            ' With SSO, the entry binds using the service process's own identity. Otherwise it
            ' binds with the decoded user ID and password, and a failed bind throws, which the
            ' catch block reports as ErrorHappened.
            If v_UseSSO = True Then
                directoryEntrynew = New DirectoryServices.DirectoryEntry(entryPath)
            Else
                directoryEntrynew = New DirectoryServices.DirectoryEntry(entryPath, userSecInfo.U_ID, userSecInfo.Password)
            End If

            Dim searcher = New DirectoryServices.DirectorySearcher(directoryEntrynew)
            ' The account name is escaped so that characters such as * or ( in the user ID cannot
            ' change the meaning of the search filter.
            searcher.Filter = "(SAMAccountName=" & EscapeLdapFilterValue(userSecInfo.U_ID) & ")"

            Dim result As ClassSecurity.AuthenticationResult
            ' Each matching directory entry is handled in turn, and the local Users table is
            ' reloaded by user ID for each one.
            For Each searchResult As DirectoryServices.SearchResult In searcher.FindAll()
                Dim v_UsersDataTable = New dsCISecurity._UsersDataTable
                Dim svcLogin = New dsCISecurityTableAdapters._UsersTableAdapter With {.Connection = FendarenCommon.GetConnection}
                v_UsersDataTable = svcLogin.GetDataByUserID(userSecInfo.U_ID)
                ' For an existing local user, ValidateUserAccountStatus decides the outcome. Any
                ' result other than Authorized is returned at once, while Authorized falls through
                ' to the role sync below.
                If v_UsersDataTable.Rows.Count > 0 Then
                    result = security.ValidateUserAccountStatus(v_UsersDataTable, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                    If result = ClassSecurity.AuthenticationResult.Authorized Then
                        'Continue default login by Administrator 
                    Else
                        Return result
                    End If
                Else
                    ' On a directory user's first login, a local row is created from the
                    ' directory's givenName, sn and mail attributes. Fields the directory does not
                    ' supply get the placeholder "N/A", and a missing attribute becomes an empty
                    ' string through GetProperty.
                    Dim givenName = GetProperty(searchResult, "givenName")
                    Dim surName = GetProperty(searchResult, "sn")
                    Dim email = GetProperty(searchResult, "mail")
                    Dim userRow = v_UsersDataTable.New_UsersRow

                    userRow.qUserID = userSecInfo.U_ID
                    userRow.Password = "N/A"
                    userRow.FirstName = givenName
                    userRow.LastName = surName
                    userRow.JobTitle = "N/A"
                    userRow.Email = email
                    userRow.Tel = "N/A"
                    userRow.Mobile = "N/A"
                    userRow.Locked = False
                    userRow.WrongPasswordCount = 0
                    userRow.Active = True
                    userRow.Dormant = False
                    userRow.Suspend = False
                    userRow.PasswordExpiry = False
                    userRow.CreatedDate = FendarenUtility.g_dtSysNow()
                    userRow.qCompanyID = g_CompanyID()
                    userRow.Reset = False
                    ' 1 Jan 3000 is used as a far-future date. It is parsed with an explicit
                    ' day/month pattern and the invariant culture, so the result does not depend
                    ' on the server's regional settings.
                    userRow.LastPasswordChange = Date.ParseExact("01/01/3000", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                    userRow.StartDate = FendarenUtility.g_dtSysNow()
                    userRow.EndDate = Date.ParseExact("01/01/3000", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                    userRow.LastLogin = FendarenUtility.g_dtSysNow()
                    userRow.LastKeyInDate = FendarenUtility.g_dtSysNow()
                    userRow.LastKeyInBy = userSecInfo.U_ID

                    v_UsersDataTable.Rows.Add(userRow)

                    ' Update writes the added row to the database through the same adapter that
                    ' loaded the table.
                    svcLogin.Update(v_UsersDataTable)

                    result = security.ValidateUserAccountStatus(v_UsersDataTable, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                    result = ClassSecurity.AuthenticationResult.Authorized
                End If

                ' Role sync runs only when the RoleSource setting equals DOMAIN GROUP, compared
                ' case-insensitively through ToUpper.
                If roleSource.ToUpper = "DOMAIN GROUP" Then
                    Dim svcSecurity = New SettingService
                    Dim adUserRoleDT = svcSecurity.GetUserRolebyUser(userSecInfo.U_ID)
                    Dim UserRoleDT = New dsCISecurity.UserRoleDataTable
                    ' Each memberOf value is a distinguished name. The text between the first "="
                    ' and the first "," (both searched from index 1) becomes the role. Example:
                    ' "CN=Traders,OU=Groups" gives index1 2 and index2 10, so Substring(3, 7) is
                    ' "Traders".
                    For i = 0 To searchResult.Properties("memberOf").Count - 1
                        Dim v_sMemberOf = CType(searchResult.Properties("memberOf")(i), String)
                        Dim v_iIndex1 As Integer = v_sMemberOf.IndexOf("=", 1)
                        Dim v_iIndex2 As Integer = v_sMemberOf.IndexOf(",", 1)

                        If Not v_iIndex1 = -1 Then
                            Dim v_Row As dsCISecurity.UserRoleRow = UserRoleDT.NewRow
                            v_Row.qUserID = userSecInfo.U_ID
                            v_Row.qRole = v_sMemberOf.Substring(v_iIndex1 + 1, v_iIndex2 - v_iIndex1 - 1)
                            UserRoleDT.Rows.Add(v_Row)
                        End If
                    Next
                    ' Merge with preserveChanges False folds the directory-derived rows into the
                    ' user's current role table, adding any columns it lacks. UpdateUserRole then
                    ' saves the merged table.
                    adUserRoleDT.Merge(UserRoleDT, False, MissingSchemaAction.Add)

                    svcSecurity.UpdateUserRole(adUserRoleDT)
                End If

            Next

            Return result
        Catch ex As Exception
            EventLog.WriteEntry("FendarenUnitRegistry", ex.Message)
            r_sErrMesg = ex.Message
            Return ClassSecurity.AuthenticationResult.ErrorHappened
        End Try

    End Function

    ''' <summary>
    ''' Escapes the characters that are special in an LDAP search filter as a backslash followed by
    ''' two hex digits. Example: "a*b" becomes "a\2ab". Nothing becomes an empty string, and all
    ''' other characters pass through unchanged.
    ''' </summary>
    Private Function EscapeLdapFilterValue(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In value
            Select Case c
                Case "\"c
                    sb.Append("\5c")
                Case "*"c
                    sb.Append("\2a")
                Case "("c
                    sb.Append("\28")
                Case ")"c
                    sb.Append("\29")
                Case ControlChars.NullChar
                    sb.Append("\00")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns the first value of a directory attribute as text, or an empty string when the entry
    ''' does not have that attribute. The catch only rethrows, so errors still reach
    ''' AuthenticationByDomain's own handler.
    ''' </summary>
    Private Function GetProperty(ByVal searchResult As DirectoryServices.SearchResult, ByVal PropertyName As String) As String
        Try

            If searchResult.Properties.Contains(PropertyName) Then
                Return searchResult.Properties(PropertyName)(0).ToString()
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads the role-based permission rows for one user on one form, using the
    ''' v_UserRolePermission adapter on the shared connection.
    ''' </summary>
    Public Function GetUserFormPermission(ByVal UserID As String, ByVal FormName As String) As dsCISecurity.v_UserRolePermissionDataTable Implements ISecurityService.GetUserFormPermission
        Dim adapter = New dsCISecurityTableAdapters.v_UserRolePermissionTableAdapter
        adapter.Connection = FendarenCommon.GetConnection
        adapter.Connection = FendarenCommon.GetConnection
        Return adapter.GetDatabyUserID_WinForm(UserID, FormName)
    End Function
    

    ''' <summary>
    ''' Delegates to ClassSecurity.DBEventLog, forwarding every argument unchanged.
    ''' </summary>
    Public Sub DBEventLog(ByVal v_sEventType As String, ByVal v_sEventPC As String, ByVal v_sEventDesc As String, ByVal v_sMethod As String, ByVal v_sEventNum As String, ByVal v_sSource As String, ByVal UserId As String) Implements ISecurityService.DBEventLog
        Dim security = New ClassSecurity
        security.DBEventLog(v_sEventType, v_sEventPC, v_sEventDesc, v_sMethod, v_sEventNum, v_sSource, UserId)
    End Sub

    ''' <summary>
    ''' The base service rejects user import outright with NotSupportedException.
    ''' SecurityServiceOnePortFolio overrides this with a real import.
    ''' </summary>
    Public Overridable Function ImportUsersFromExternalServer(ByVal userId As String) As String Implements ISecurityService.ImportUsersFromExternalServer
        Throw New NotSupportedException("Importing users from an external server is not supported by this service.")
    End Function

    ''' <summary>
    ''' Records an authentication outcome the caller has already determined, through
    ''' ClassSecurity.AuthenticationLog.
    ''' </summary>
    Public Sub Update_UserAuthenticationLog(ByVal v_Aut_Result As ClassSecurity.AuthenticationResult, ByVal v_UserID As String, ByVal v_IPAddress As String, ByVal v_MachineName As String) Implements ISecurityService.Update_UserAuthenticationLog
        Dim security = New ClassSecurity
        security.AuthenticationLog(v_Aut_Result, v_UserID, v_IPAddress, v_MachineName)
    End Sub

End Class
