Imports System.Data.SqlClient

Public Class ClassSecurity
    ''' <summary>
    ''' Both keys feed GetUserInfo: Key2 unlocks the outer layer of an authentication string, and
    ''' Key1 is extended with "GGG" plus the hour and minute of the embedded time to unlock the
    ''' inner layer.
    ''' </summary>
    Private Const Key1 As String = "<first-layer-key>"
    Private Const Key2 As String = "<second-layer-key>"
    Public Const AuthenticationPeriod As Integer = 1400
    ''' <summary>
    ''' Set only by Authenticate when it catches an exception, so a caller that receives
    ''' ErrorHappened can read the reason here.
    ''' </summary>
    Public ErrorMessage As String
    Public Connection As SqlConnection
    ''' <summary>
    ''' Shared, so every instance of the class sees the same list.
    ''' </summary>
    Public Shared CurrentSessions As New SortedList

    ''' <summary>
    ''' The Serializable attribute lets these values be serialized when passed between processes.
    ''' Keep the explicit numbers unchanged, because a receiver that sees only the integer depends
    ''' on them.
    ''' </summary>
    <Serializable()> Public Enum AuthenticationResult
        WrongUserPass = 0
        Authorized = 1
        UserLocked = 2
        UserInActive = 3
        UserNotInValidPeriod = 4
        Canceled = 5
        ErrorHappened = 6
        LockNotActive = 7
        ClientVersionInValid = 8
        PasswordExpired = 9
        ExceedInactivePeriod = 10
        Dormant = 11
        Suspended = 12
        Logout = 13
    End Enum

    'Log Authentication statuys 
    Public Sub AuthenticationLog(ByVal v_Aut_Result As AuthenticationResult,
                                 ByVal v_UserID As String, ByVal v_IPAddress As String, ByVal v_MachineName As String)

        ' One audit row is built for each call. It is written only at the end of the method, after
        ' any session bookkeeping has run.
        Dim dt As New dsCISecurity._UserAuthenticationLogDataTable
        Dim ta As New dsCISecurityTableAdapters._UserAuthenticationLogTableAdapter
        ta.Connection = FendarenCommon.GetConnection
        Dim dr = dt.New_UserAuthenticationLogRow
        ' The event ID is a company-scoped running number with the "AUT" prefix.
        dr.qAutEvent_ID = FendarenUtility.FendarenRunNo(g_CompanyID, "AUT", "")
        dr.Event_Time = g_dtSysNow()
        dr.U_ID = v_UserID
        dr.IP_Address = v_IPAddress
        dr.Machine_Name = v_MachineName
        ' These fields default to empty text. A result with no Case below (Canceled,
        ' ErrorHappened, LockNotActive, ClientVersionInValid) therefore still saves a row, just
        ' with blank type and details.
        dr.Event_Type = ""
        dr.Event_Details = ""



        ' Only Authorized, PasswordExpired and Logout change the shared session collections on
        ' FendarenURServer. Every other case only fills in the audit text.
        Select Case v_Aut_Result
            Case AuthenticationResult.Authorized
                dr.Event_Type = "Login"
                dr.Event_Details = "Login successfully at " & v_IPAddress & " (" & v_MachineName & ")"

                'Track the user session
                Dim userSecurity As New UserSecurityInfo
                userSecurity.U_ID = v_UserID
                userSecurity.clientIPAddress = v_IPAddress
                userSecurity.LastAccess = Date.Now()

                ' If the user already holds a session from a different IP, that entry is moved
                ' into userSessionKicked, keyed by user ID with the old IP. The new login then
                ' replaces it. From the same IP the entry stays, and the TryAdd below does not
                ' overwrite an existing key, so the stored LastAccess is left as it was.
                If FendarenURServer.userSessionList.ContainsKey(v_UserID) Then
                    If Not FendarenURServer.userSessionList(v_UserID).clientIPAddress.Equals(v_IPAddress) Then
                        'Check kalau user ni ada login dekat tempat lain atau tak dari tempat lain.
                        'Else he user kalau logout kemudian login balik tak detect lagi.
                        Dim userKicked As New UserSecurityInfo

                        ' The kick is recorded only when TryRemove actually took the entry out. If
                        ' another thread removed it first, nothing is added to userSessionKicked.
                        If FendarenURServer.userSessionList.TryRemove(v_UserID, userKicked) Then
                            FendarenURServer.userSessionKicked.TryAdd(userKicked.U_ID, userKicked.clientIPAddress)
                        End If
                    End If
                End If

                FendarenURServer.userSessionList.TryAdd(v_UserID, userSecurity)

                ' userSessionConcurrentLogin holds one entry per user and IP pair. A repeat login
                ' from the same pair only refreshes LastAccess on the first match. A new pair is
                ' appended, so one user can appear once per IP.
                If FendarenURServer.userSessionConcurrentLogin.Any(Function(x) x.U_ID = v_UserID AndAlso x.clientIPAddress = v_IPAddress) Then
                    FendarenURServer.userSessionConcurrentLogin.Where(Function(x) x.U_ID = v_UserID AndAlso x.clientIPAddress = v_IPAddress).FirstOrDefault.LastAccess = Date.Now()
                Else
                    FendarenURServer.userSessionConcurrentLogin.Add(userSecurity)
                End If

            Case AuthenticationResult.UserLocked
                dr.Event_Type = "Locked"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). User is Locked."
            Case AuthenticationResult.UserInActive
                dr.Event_Type = "Inactive"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). User Inactive."
            Case AuthenticationResult.PasswordExpired
                dr.Event_Type = "PasswordExpired"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). Password expired."

                'Track the user session
                Dim userSecurity As New UserSecurityInfo
                userSecurity.U_ID = v_UserID
                userSecurity.clientIPAddress = v_IPAddress
                userSecurity.LastAccess = Date.Now()

                If FendarenURServer.userSessionList.ContainsKey(v_UserID) Then
                    If Not FendarenURServer.userSessionList(v_UserID).clientIPAddress.Equals(v_IPAddress) Then
                        'Check kalau user ni ada login dekat tempat lain atau tak dari tempat lain.
                        'Else he user kalau logout kemudian login balik tak detect lagi.
                        Dim userKicked As New UserSecurityInfo

                        If FendarenURServer.userSessionList.TryRemove(v_UserID, userKicked) Then
                            FendarenURServer.userSessionKicked.TryAdd(userKicked.U_ID, userKicked.clientIPAddress)
                        End If
                    End If
                End If

                FendarenURServer.userSessionList.TryAdd(v_UserID, userSecurity)

                If FendarenURServer.userSessionConcurrentLogin.Any(Function(x) x.U_ID = v_UserID AndAlso x.clientIPAddress = v_IPAddress) Then
                    FendarenURServer.userSessionConcurrentLogin.Where(Function(x) x.U_ID = v_UserID AndAlso x.clientIPAddress = v_IPAddress).FirstOrDefault.LastAccess = Date.Now()
                Else
                    FendarenURServer.userSessionConcurrentLogin.Add(userSecurity)
                End If
            Case AuthenticationResult.ExceedInactivePeriod
                dr.Event_Type = "ExceedInactivePeriod"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). User last login exceed inactive period."

            Case AuthenticationResult.UserNotInValidPeriod
                dr.Event_Type = "UserNotInValidPeriod"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). User account expired."

            Case AuthenticationResult.WrongUserPass
                dr.Event_Type = "WrongUserPass"
                dr.Event_Details = "Login failed at " & v_IPAddress & " (" & v_MachineName & "). Invalid username or password."
            Case AuthenticationResult.Dormant
                dr.Event_Type = "Dormant"
                dr.Event_Details = "User is dormant at " & v_IPAddress & " (" & v_MachineName & "). Dormant User"

            Case AuthenticationResult.Suspended
                dr.Event_Type = "Suspended"
                dr.Event_Details = "User Suspended at " & v_IPAddress & " (" & v_MachineName & "). Suspended user."

            Case AuthenticationResult.Logout
                dr.Event_Type = "Logout"
                dr.Event_Details = "User logout from " & v_IPAddress & " (" & v_MachineName & ")."

                ' The session is removed only when its stored IP matches the IP logging out. A
                ' logout from a machine that was already kicked leaves the newer session in place.
                If FendarenURServer.userSessionList.ContainsKey(v_UserID) Then
                    If FendarenURServer.userSessionList(v_UserID).clientIPAddress.Equals(v_IPAddress) Then
                        Dim userdummy As UserSecurityInfo = Nothing

                        FendarenURServer.userSessionList.TryRemove(v_UserID, userdummy)
                    End If
                End If

                ' RemoveAll drops every concurrent-login entry for this user and IP, even if there
                ' is more than one.
                FendarenURServer.userSessionConcurrentLogin.RemoveAll(Function(x) x.U_ID = v_UserID AndAlso x.clientIPAddress = v_IPAddress)

        End Select

        ' Every call ends with exactly one saved row, whatever the result.
        dt.Rows.Add(dr)
        ta.Update(dt)



    End Sub


    'To Retreive User Information From Encoded AuthenticationString
    Public Shared Function GetUserInfo(ByVal AuthenticationString As String) As UserSecurityInfo
        ' The outer decryption must yield "<time>@@@<cipher>". InStr is 1-based, so if "@@@"
        ' starts at position 20, the time is Substring(0, 19), and the cipher starts at index 22
        ' and runs to the end (length Len − 22).
        Try
            Dim sDecode, sTemp As String
            Dim iStartPos As Integer
            Dim NextAuthenticationTime As Date = Nothing
            Dim uUser As UserSecurityInfo
            sDecode = ClassCommonLib.Decrypt(AuthenticationString, True, Key2)
            iStartPos = InStr(sDecode, "@@@")

            If iStartPos > 0 Then
                NextAuthenticationTime = Convert.ToDateTime(sDecode.Substring(0, iStartPos - 1))
                ' The inner key depends on the hour and minute as unpadded numbers, so 9:05
                ' contributes "95". The time text inside the string must parse back to the same
                ' hour and minute used to build it.
                sTemp = ClassCommonLib.Decrypt(sDecode.Substring(iStartPos + 2, Len(sDecode) - iStartPos - 2), True, Key1 & "GGG" & NextAuthenticationTime.Hour.ToString & NextAuthenticationTime.Minute.ToString)

                ' The inner text must be "<userID>###<password>". The same 1-based arithmetic
                ' splits it, so the password is everything after the first "###".
                iStartPos = InStr(sTemp, "###")
                If iStartPos > 0 Then
                    Dim UserID As String = sTemp.Substring(0, iStartPos - 1)
                    Dim userPassword As String = sTemp.Substring(iStartPos + 2, Len(sTemp) - iStartPos - 2)
                    uUser = New UserSecurityInfo With {.U_ID = UserID, .Password = userPassword, .NextAuthenticationTime = NextAuthenticationTime}
                    Return uUser
                Else
                    Throw New Exception("Failed to authenticate, Authentication String is Wrong")
                End If
            Else
                Throw New Exception("Failed to authenticate, Authentication String is Wrong")
            End If

        Catch ex As Exception
            ' Any failure, including a bad date, a decryption error or a missing separator,
            ' surfaces as this one generic exception, and the original exception is not attached.
            Throw New Exception("Failed to authenticate, Authentication String is Wrong")
        End Try
    End Function

    ''' <summary>
    ''' Looks up the user by ID together with a password hash salted with that ID, then lets
    ''' ValidateUserAccountStatus decide the result from whether a row came back. Any exception,
    ''' including one raised inside the validation or its logging, becomes ErrorHappened with the
    ''' message kept in ErrorMessage.
    ''' </summary>
    Public Function Authenticate(ByVal v_sUserID As String, ByVal Password As String, ByVal IPAddress As String, ByVal MachineName As String) As AuthenticationResult
        Try

            'select user information
            Dim dtAuth As New dsCISecurity._UsersDataTable

            Dim taUsers As New dsCISecurityTableAdapters._UsersTableAdapter
            taUsers.Connection = FendarenCommon.GetConnection
            ' The Using block disposes the adapter once the query returns. The filled table stays
            ' usable afterwards.
            Using taAuth As dsCISecurityTableAdapters._UsersTableAdapter = taUsers
                dtAuth = taAuth.GetDataByUserPassword(v_sUserID, FendarenCommon.PasswordHash512(Password, v_sUserID))
            End Using
            Return ValidateUserAccountStatus(dtAuth, v_sUserID, IPAddress, MachineName)

        Catch ex As Exception
            ErrorMessage = ex.Message
            Return AuthenticationResult.ErrorHappened
        End Try
    End Function

    ''' <summary>
    ''' A non-empty table means the ID and password matched, and that row is checked for status,
    ''' validity window, password age and inactivity. An empty table means the password was wrong,
    ''' so the user is reloaded by ID alone to count the failure. Each exit writes exactly one audit
    ''' row through AuthenticationLog.
    ''' </summary>
    Public Function ValidateUserAccountStatus(ByVal DTUsers As dsCISecurity._UsersDataTable,
                                              ByVal v_sUserID As String, ByVal IPAddress As String, ByVal MachineName As String) As AuthenticationResult
        'Validate user status
        Dim taUser As New dsCISecurityTableAdapters._UsersTableAdapter
        taUser.Connection = FendarenCommon.GetConnection
        Using taUsers As dsCISecurityTableAdapters._UsersTableAdapter = taUser
            ' The checks run in order: Dormant, Suspend, Locked, then Active. The first one that
            ' applies is logged and returned, so a user who is both dormant and locked is reported
            ' as Dormant.
            If DTUsers.Count > 0 Then
                If DTUsers(0).Dormant = True Then 'jika user status is Dormant
                    AuthenticationLog(AuthenticationResult.Dormant, v_sUserID, IPAddress, MachineName)
                    Return AuthenticationResult.Dormant
                End If
                If DTUsers(0).Suspend = True Then 'jika user status is Suspend
                    AuthenticationLog(AuthenticationResult.Suspended, v_sUserID, IPAddress, MachineName)
                    Return AuthenticationResult.Suspended
                End If
                If DTUsers(0).Locked = True Then 'Locked
                    AuthenticationLog(AuthenticationResult.UserLocked, v_sUserID, IPAddress, MachineName)
                    Return AuthenticationResult.UserLocked
                End If
                'Check is User active else return UserInActive
                If DTUsers(0).Active <> True Then
                    AuthenticationLog(AuthenticationResult.UserInActive, v_sUserID, IPAddress, MachineName)
                    Return AuthenticationResult.UserInActive
                End If

                ' Both ends of the StartDate to EndDate window are inclusive.
                If g_dtSysNow() >= DTUsers(0).StartDate And g_dtSysNow() <= DTUsers(0).EndDate Then
                    If DTUsers(0).PasswordExpiry = False Then 'jika password user tidak bersifat unlimited
                        If FendarenUtility.GetSetting(g_CompanyID, "PasswordExpiration") Then 'Auto Expire User Password check setting
                            ' Days since the last password change, taken as an absolute value. For
                            ' example, with a change 100 days ago and PasswordExpirationDay set to
                            ' 90, 100 > 90 and the result is PasswordExpired. Exactly 90 days
                            ' still passes.
                            Dim PasswordLiveDay As Integer = Math.Abs(CInt(DateDiff(DateInterval.Day, g_dtSysNow(), DTUsers(0).LastPasswordChange.Date)))
                            Dim PasswordExpirationDay As Integer = CInt(FendarenUtility.GetSetting(g_CompanyID, "PasswordExpirationDay"))
                            If PasswordLiveDay > PasswordExpirationDay Then
                                AuthenticationLog(AuthenticationResult.PasswordExpired, v_sUserID, IPAddress, MachineName)
                                Return AuthenticationResult.PasswordExpired
                            End If
                        End If
                    End If
                    Dim UserDayDiff As Integer = Math.Abs(CInt(DateDiff(DateInterval.Day, g_dtSysNow(), DTUsers(0).LastLogin.Date)))
                    Dim AutoLockperiod As Integer = CInt(FendarenUtility.GetSetting(g_CompanyID, "Security_InactiveAutoLockPeriod"))
                    ' Example: with Security_InactiveAutoLockPeriod set to 30 and a last login 45
                    ' days ago, the account is locked and LastLogin is stamped to now. This
                    ' attempt returns ExceedInactivePeriod, and the next attempt stops at the
                    ' Locked check.
                    If UserDayDiff > AutoLockperiod And DTUsers(0).LastLogin.Date < g_dtSysNow() Then
                        DTUsers(0).LastLogin = g_dtSysNow()
                        DTUsers(0).Locked = True
                        taUsers.Update(DTUsers)
                        AuthenticationLog(AuthenticationResult.ExceedInactivePeriod, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.ExceedInactivePeriod
                    Else
                        'update data tarikh login terakhir
                        DTUsers(0).LastLogin = g_dtSysNow()
                        ' A successful password match clears the wrong-password counter. LastLogin
                        ' and the counter are saved before the Reset check, so a reset user is
                        ' also stamped as logged in.
                        DTUsers(0).WrongPasswordCount = 0
                        taUsers.Update(DTUsers)
                        ' A Reset flag is reported as PasswordExpired. Through AuthenticationLog
                        ' this also registers a session.
                        If DTUsers(0).Reset = True Then 'jika user status is Reset
                            AuthenticationLog(AuthenticationResult.PasswordExpired, v_sUserID, IPAddress, MachineName)
                            Return AuthenticationResult.PasswordExpired
                        End If
                        AuthenticationLog(AuthenticationResult.Authorized, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.Authorized
                    End If
                Else
                    AuthenticationLog(AuthenticationResult.UserNotInValidPeriod, v_sUserID, IPAddress, MachineName)
                    Return AuthenticationResult.UserNotInValidPeriod
                End If
            Else
                'select user information. We find UserID from WEb login
                DTUsers = taUsers.GetDataByUserID(v_sUserID)
                If DTUsers.Count > 0 Then
                    If DTUsers(0).Locked = True Then 'jika user status is Locked
                        AuthenticationLog(AuthenticationResult.UserLocked, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.UserLocked
                    End If
                    If DTUsers(0).Dormant = True Then 'jika user status is Dormant
                        AuthenticationLog(AuthenticationResult.Dormant, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.Dormant
                    End If
                    If DTUsers(0).Suspend = True Then 'jika user status is Suspend
                        AuthenticationLog(AuthenticationResult.Suspended, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.Suspended
                    End If
                    'Check is User active else return UserInActive
                    If Not DTUsers(0).Active Then
                        AuthenticationLog(AuthenticationResult.UserInActive, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.UserInActive
                    End If
                    'kiraan masa login yang salah
                    If DTUsers(0).WrongPasswordCount >= CInt(FendarenUtility.GetSetting(g_CompanyID, "Security_MaxWrongPasswordCount")) Then
                        DTUsers(0).Locked = True
                        taUsers.Update(DTUsers)
                        AuthenticationLog(AuthenticationResult.UserLocked, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.UserLocked
                    Else
                        'Update the wrong password time
                        DTUsers(0).WrongPasswordCount += 1
                        taUsers.Update(DTUsers)
                        AuthenticationLog(AuthenticationResult.WrongUserPass, v_sUserID, IPAddress, MachineName)
                        Return AuthenticationResult.WrongUserPass
                    End If
                End If
                ' An unknown user ID is logged and returned as WrongUserPass, the same as a wrong
                ' password for a known user.
                AuthenticationLog(AuthenticationResult.WrongUserPass, v_sUserID, IPAddress, MachineName)
                Return AuthenticationResult.WrongUserPass
            End If
        End Using


    End Function
    ''' <summary>
    ''' Returns the GlobalSdf rows for the given company, read through a fresh connection from
    ''' FendarenCommon.
    ''' </summary>
    Public Function GetGlobalSdfbyCompanyID(ByVal v_sComID As String) As dsCommonSdf.GlobalSdfDataTable
        Dim dt As dsCommonSdf.GlobalSdfDataTable
        Dim taSdf As New dsCommonSdfTableAdapters.GlobalSdfTableAdapter
        taSdf.Connection = FendarenCommon.GetConnection

        dt = taSdf.GetDataByCompanyID(v_sComID)

        Return dt
    End Function

    ''' <summary>
    ''' Writes one event-log row. EventDesc is built as "ErrorMessage:" with v_sEventNum, then
    ''' "StackTrace:" with v_sEventDesc, while the EventNum column is always stored as "0".
    ''' </summary>
    Public Sub DBEventLog(ByVal v_sEventType As String, ByVal v_sEventPC As String, ByVal v_sEventDesc As String, ByVal v_sMethod As String, ByVal v_sEventNum As String, ByVal v_sSource As String, ByVal UserId As String)
        Dim dt As New dsCISecurity.aaAAAEventLogDataTable
        Dim taEvent As New dsCISecurityTableAdapters.aaAAAEventLogTableAdapter
        taEvent.Connection = FendarenCommon.GetConnection
        taEvent.Connection = FendarenCommon.GetConnection
        Dim drEvent As dsCISecurity.aaAAAEventLogRow = dt.NewaaAAAEventLogRow
        ' The event ID is a company-scoped running number with the "EVT" prefix, drawn the same
        ' way as the authentication log uses "AUT".
        drEvent.qEventId = FendarenUtility.FendarenRunNo(g_CompanyID, "EVT", "")
        drEvent.qEventType = v_sEventType
        drEvent.EventComputer = v_sEventPC
        drEvent.EventDateTime = g_dtSysNow()
        drEvent.EventDesc = "ErrorMessage:" & v_sEventNum & " " & "StackTrace:" & v_sEventDesc
        drEvent.EventMethod = v_sMethod
        drEvent.EventNum = "0"
        drEvent.EventSource = v_sSource
        drEvent.EventUserID = UserId
        dt.Rows.Add(drEvent)
        taEvent.Update(dt)
    End Sub


End Class
