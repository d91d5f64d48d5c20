Imports System.Linq


Imports System.Data.SqlClient
Imports System.Transactions


Imports URServiceRef.OneportfolioSecurityService
Imports URServiceRef.OneportfolioSettingService
Imports System.Transactions.TransactionScope
Imports URServiceRef


''' <summary>
''' Replaces local password checking and user import with calls to a remote security and settings
''' service. Local user rows are kept in step so the rest of the server still finds them.
''' </summary>
Public Class SecurityServiceOnePortFolio
    Inherits SecurityService

    ''' <summary>
    ''' The remote service decides the outcome, and this method maps its result enum one-to-one onto
    ''' ClassSecurity.AuthenticationResult. Every outcome except ErrorHappened is also written to
    ''' the local authentication log. On success, the local user row is created or refreshed first.
    ''' </summary>
    Public Overrides Function Authentication(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByRef r_sErrMesg As String) As ClassSecurity.AuthenticationResult
        Try
            ' r_sErrMesg is passed through ByRef, so message text set by the remote call reaches
            ' the caller even when no branch below assigns it. The "UNITREG" argument is fixed.
            Dim sResult As OneportfolioSecurityService.ClassSecurityAuthenticationResult = URServiceRef.ServiceInstance.FendarenSecurityService.Authentication(AuthenticationString, v_sIPAddress, v_sMachineName, r_sErrMesg, "UNITREG")

            Dim userSecInfo As UserSecurityInfo = ClassSecurity.GetUserInfo(AuthenticationString)

            ' WrongUserPass is the default. A remote result that matches none of the branches
            ' below is therefore reported as a wrong user or password, with nothing written to the
            ' authentication log.
            Dim result As ClassSecurity.AuthenticationResult = ClassSecurity.AuthenticationResult.WrongUserPass

            Dim security = New ClassSecurity
            If (sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.Authorized) Then
                Dim svcSetting = New SettingService
                ' The local user is looked up by the decoded ID. A second remote settings client
                ' is opened with the same credentials to fetch profile details.
                Dim UserDT = svcSetting.GetUserByID(userSecInfo.U_ID)
                Dim OPsvcSetting = URServiceRef.ServiceInstance.FendarenSettingService(userSecInfo.U_ID, userSecInfo.Password)
                ' When no local row exists yet, one is built from the first remote user record. It
                ' gets a blank password, placeholder job title and phone, and an EndDate of 1 Jan
                ' 3000.
                If UserDT.Count < 1 Then
                    Dim v_UsersRow As dsCISecurity._UsersRow = UserDT.NewRow
                    ' An empty remote result makes u_User(0) throw, and the catch block turns that
                    ' into ErrorHappened.
                    Dim u_User As OneportfolioSettingService.dsClSecurity._UserDataTable = OPsvcSetting.Get_UserByUserID(userSecInfo.U_ID)
                    v_UsersRow.qUserID = u_User(0).U_ID
                    v_UsersRow.Password = ""
                    v_UsersRow.FirstName = u_User(0).FirstName
                    v_UsersRow.LastName = u_User(0).LastName
                    v_UsersRow.JobTitle = ""
                    v_UsersRow.Email = u_User(0).Email
                    v_UsersRow.Tel = "- "
                    v_UsersRow.Mobile = u_User(0).MobilePhone
                    v_UsersRow.Locked = False
                    v_UsersRow.WrongPasswordCount = 0
                    v_UsersRow.Active = True
                    v_UsersRow.Dormant = False
                    v_UsersRow.Suspend = False
                    v_UsersRow.PasswordExpiry = False
                    v_UsersRow.CreatedDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.qCompanyID = g_CompanyID()
                    v_UsersRow.Reset = False
                    v_UsersRow.LastPasswordChange = FendarenUtility.g_dtSysNow()
                    v_UsersRow.StartDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.EndDate = Date.ParseExact("3000-01-01", "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
                    v_UsersRow.LastLogin = FendarenUtility.g_dtSysNow()
                    v_UsersRow.LastKeyInDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.LastKeyInBy = "admin"

                    UserDT.Rows.Add(v_UsersRow)
                Else
                    ' For an existing user, only the last-login time is refreshed and the
                    ' wrong-password count reset to 0; the profile fields are not re-copied.
                    UserDT(0).LastLogin = FendarenUtility.g_dtSysNow()
                    UserDT(0).WrongPasswordCount = 0
                End If
                ' Update_User saves either the new row or the refreshed one before the successful
                ' login is logged.
                svcSetting.Update_User(UserDT)
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.Authorized, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.Authorized
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.Canceled Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.Canceled, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.Canceled
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.ClientVersionInValid Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.ClientVersionInValid, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.ClientVersionInValid
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.Dormant Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.Dormant, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.Dormant
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.ErrorHappened Then
                ' A remote ErrorHappened is logged to the Windows event log with a fixed message
                ' that also overwrites r_sErrMesg. It is not written to the authentication log.
                EventLog.WriteEntry("FendarenUnitRegistry", "Error happened! Please contact administrator")
                r_sErrMesg = "Error happened! Please contact administrator"
                result = ClassSecurity.AuthenticationResult.ErrorHappened
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.ExceedInactivePeriod Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.ExceedInactivePeriod, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.ExceedInactivePeriod
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.LockNotActive Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.LockNotActive, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.LockNotActive
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.PasswordExpired Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.PasswordExpired, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.PasswordExpired
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.Suspended Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.Suspended, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.Suspended
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.UserInActive Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.UserInActive, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.UserInActive
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.UserLocked Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.UserLocked, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.UserLocked
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.UserNotInValidPeriod Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.UserNotInValidPeriod, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.UserNotInValidPeriod
            ElseIf sResult = OneportfolioSecurityService.ClassSecurityAuthenticationResult.WrongUserPass Then
                security.AuthenticationLog(ClassSecurity.AuthenticationResult.WrongUserPass, userSecInfo.U_ID, v_sIPAddress, v_sMachineName)
                result = ClassSecurity.AuthenticationResult.WrongUserPass
            End If

            Return result
        Catch ex As Exception
            ' Any exception, including one thrown by the remote call itself, becomes ErrorHappened
            ' with its message in r_sErrMesg.
            EventLog.WriteEntry("FendarenUnitRegistry", ex.Message)
            r_sErrMesg = ex.Message
            Return ClassSecurity.AuthenticationResult.ErrorHappened
        End Try

    End Function

    ''' <summary>
    ''' Copies every remote user who has no local row into a new table, then saves them all in one
    ''' Update_User2 call attributed to userId. Returns an empty string on success or the exception
    ''' message on failure.
    ''' </summary>
    Public Overrides Function ImportUsersFromExternalServer(ByVal userId As String) As String
        Try
            Dim opSecuritySvc = URServiceRef.ServiceInstance.FendarenSettingService("admin", "ADMIN_PASSWORD_PLACEHOLDER")
            Dim userOPDt = opSecuritySvc.Get_UserList
            Dim svcSetting = New SettingService
            Dim UserDT As New dsCISecurity._UsersDataTable
            For Each OPUser In userOPDt
                Dim OPUserDt = svcSetting.GetUserByID(OPUser.U_ID)
                ' Users already present locally are skipped. Repeated imports therefore add only
                ' new IDs and never change existing local rows.
                If OPUserDt.Count < 1 Then
                    Dim v_UsersRow As dsCISecurity._UsersRow = UserDT.NewRow
                    v_UsersRow.qUserID = OPUser.U_ID
                    v_UsersRow.Password = ""
                    v_UsersRow.FirstName = OPUser.FirstName
                    v_UsersRow.LastName = OPUser.LastName
                    v_UsersRow.JobTitle = ""
                    v_UsersRow.Email = OPUser.Email
                    v_UsersRow.Tel = "- "
                    v_UsersRow.Mobile = OPUser.MobilePhone
                    v_UsersRow.Locked = False
                    v_UsersRow.WrongPasswordCount = 0
                    v_UsersRow.Active = True
                    v_UsersRow.Dormant = False
                    v_UsersRow.Suspend = False
                    v_UsersRow.PasswordExpiry = False
                    v_UsersRow.CreatedDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.qCompanyID = g_CompanyID()
                    v_UsersRow.Reset = False
                    v_UsersRow.LastPasswordChange = FendarenUtility.g_dtSysNow()
                    v_UsersRow.StartDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.EndDate = Date.ParseExact("3000-01-01", "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture)
                    v_UsersRow.LastLogin = FendarenUtility.g_dtSysNow()
                    v_UsersRow.LastKeyInDate = FendarenUtility.g_dtSysNow()
                    v_UsersRow.LastKeyInBy = userId

                    UserDT.Rows.Add(v_UsersRow)
                End If
            Next
            ' Nothing is saved when every remote user already exists locally.
            If UserDT.Count > 0 Then
                svcSetting.Update_User2(UserDT, userId)
            End If

            Return ""
        Catch ex As Exception
            ' The full exception text from GetExceptionString goes to the Application event log
            ' under this service's own source name. Only ex.Message is returned to the caller.
            Using appLog As New System.Diagnostics.EventLog("Application")
                Dim errorMessage As String = FendarenUtility.GetExceptionString(ex)
                appLog.Source = "FendarenUnitRegService"
                appLog.WriteEntry("Error happened when  ImportUsersFromExternalServer: " & FendarenUtility.GetExceptionString(ex))
            End Using
            Return ex.Message
        End Try
    End Function
End Class
