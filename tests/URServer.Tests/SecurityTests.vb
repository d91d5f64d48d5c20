''' <summary>Log-in rules, the OnePortfolio variant, login and error events, users, passwords, roles and
''' permissions, report permissions and settings. Keys start with "SEC".</summary>
<Collection("Server")>
Public Class SecurityTests

    ''' <summary>
    ''' Shared shortcut to the SettingService client, which most tests use to read back the rows
    ''' they have just written.
    ''' </summary>
    Private Shared Function Setting() As ISettingService
        Return Service(Of ISettingService)("SettingService")
    End Function

    ''' <summary>
    ''' Signs in through SecurityService.Authentication with a fixed client address and machine
    ''' name. The message argument is never read afterwards, so the tests judge only the returned
    ''' AuthenticationResult.
    ''' </summary>
    Private Shared Function LogIn(user As String, password As String) As ClassSecurity.AuthenticationResult
        Dim message As String = ""
        Return Basic(Of ISecurityService)("SecurityService").Authentication(LoginString(user, password), "127.0.0.1", "test", message)
    End Function

    ''' <summary>
    ''' Runs one statement on its own connection and returns the first column of the first row, or
    ''' Nothing when no row comes back. Tests also pass DELETE and INSERT statements through it and
    ''' ignore the result.
    ''' </summary>
    Private Shared Function Scalar(sql As String) As Object
        Using cn = FendarenCommon.GetConnection(), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A new active local user, saved through SettingService.Update_User.
    Private Shared Sub AddUser(id As String, password As String, Optional lastLogin As Date = #12/1/2026#)
        ' Every column is filled in on the typed row before it is saved. The password is hashed
        ' with the user id as the second input, so that LogIn with the plain text can match it.
        Dim dt As New dsCISecurity._UsersDataTable
        Dim r = dt.New_UsersRow()
        r.qUserID = id : r.Password = FendarenCommon.PasswordHash512(password, id) : r.FirstName = id : r.LastName = "Test"
        r.JobTitle = "" : r.Email = "" : r.Tel = "" : r.Mobile = "" : r.qCompanyID = "UR01" : r.LastKeyInBy = "admin"
        r.Locked = False : r.WrongPasswordCount = 0 : r.Active = True : r.Dormant = False : r.Suspend = False
        r.PasswordExpiry = True : r.Reset = False
        r.CreatedDate = #1/1/2026# : r.LastPasswordChange = #1/1/2026# : r.StartDate = #1/1/2026# : r.EndDate = #12/31/2999#
        ' lastLogin feeds the inactivity check. The default keeps the user recent, and the
        ' inactivity test passes an old date instead.
        r.LastLogin = lastLogin : r.LastKeyInDate = #1/1/2026#
        dt.Rows.Add(r)
        Setting().Update_User(dt)
    End Sub

    <Fact>
    Public Sub WrongPasswordsAreCountedUpToTheLimitThenTheUserIsLocked()
        AddUser("SEC5A", "Right5A")
        ' The loop count must equal the configured maximum. If that setting changes, this bound
        ' and the count asserted after the loop must both follow it.
        For i = 1 To 3 ' Security_MaxWrongPasswordCount = 3
            Assert.Equal(ClassSecurity.AuthenticationResult.WrongUserPass, LogIn("SEC5A", "wrong"))
        Next
        Assert.Equal(3, Setting().GetUserByID("SEC5A")(0).WrongPasswordCount)
        ' The fourth wrong try goes past the limit, so it returns UserLocked instead of
        ' WrongUserPass and also sets Locked on the row.
        Assert.Equal(ClassSecurity.AuthenticationResult.UserLocked, LogIn("SEC5A", "wrong"))
        Assert.True(Setting().GetUserByID("SEC5A")(0).Locked)
        ' Once Locked is set, even the correct password is refused with UserLocked.
        Assert.Equal(ClassSecurity.AuthenticationResult.UserLocked, LogIn("SEC5A", "Right5A"))
    End Sub

    <Fact>
    Public Sub UserUnseenLongerThanTheInactivityPeriodIsLocked()
        ' The last-login date lies beyond the configured inactivity period. So the correct
        ' password still yields ExceedInactivePeriod, and the account is locked as a side effect.
        AddUser("SEC5B", "Right5B", #1/1/2010#) ' Security_InactiveAutoLockPeriod = 3650 days
        Assert.Equal(ClassSecurity.AuthenticationResult.ExceedInactivePeriod, LogIn("SEC5B", "Right5B"))
        Assert.True(Setting().GetUserByID("SEC5B")(0).Locked)
    End Sub

    ' SecurityServiceOnePortFolio is the host's SecurityService when UseFendarenServerAuthentication is on; it is
    ' made here in the test process, whose App.config holds the OnePortfolio client endpoints.
    <Fact>
    Public Sub OnePortfolioUserSignsInAndIsCopiedIntoUsers()
        ' Removes any earlier copy of the user, so a successful sign-in has to create the local
        ' row afresh.
        Scalar("DELETE FROM _Users WHERE qUserID = 'opuser'")
        ' The calls go straight to this object and not over the host channel, so no session header
        ' is involved.
        Dim service As New SecurityServiceOnePortFolio
        Dim message As String = ""
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, service.Authentication(LoginString("opuser", "OpPass1"), "127.0.0.1", "test", message))
        ' A successful external sign-in copies the remote profile into the local users table; the
        ' first name is read back here as proof.
        Assert.Equal("Olive", Setting().GetUserByID("opuser")(0).FirstName)
        ' Once the user has been copied locally, a wrong password is still answered with
        ' WrongUserPass.
        Assert.Equal(ClassSecurity.AuthenticationResult.WrongUserPass, service.Authentication(LoginString("opuser", "wrong"), "127.0.0.1", "test", message))
    End Sub

    <Fact>
    Public Sub ImportCopiesOnlyTheOnePortfolioUsersMissingLocally()
        Scalar("DELETE FROM _Users WHERE qUserID = 'opuser'")
        ' An empty return string means the import reported no error. The argument is written to
        ' LastKeyInBy on each imported row, as the assertions below check.
        Assert.Equal("", New SecurityServiceOnePortFolio().ImportUsersFromExternalServer("SEC7"))
        Dim imported = Setting().GetUserByID("opuser")(0)
        Assert.Equal("Porter", imported.LastName)
        Assert.Equal("SEC7", imported.LastKeyInBy)
        ' A user already present locally keeps its own first name, which shows the import leaves
        ' existing users alone.
        Assert.Equal("System", Setting().GetUserByID("admin")(0).FirstName)
    End Sub

    ' Both logs take their keys from FendarenRunNo: prefix, then the number zero-filled to RunNoLength (10).
    <Fact>
    Public Sub LogoutAndClientErrorsAreLoggedUnderRunningNumbers()
        Dim client = Basic(Of ISecurityService)("SecurityService")
        ' One logout entry and two client errors are written, so the second error's key can be
        ' compared with the first.
        client.Update_UserAuthenticationLog(ClassSecurity.AuthenticationResult.Logout, "SEC8", "10.0.0.8", "pc8")
        client.DBEventLog("Error", "pc8", "at Form1", "Save", "Boom", "Client", "SEC8")
        client.DBEventLog("Error", "pc8", "at Form1", "Save", "Boom again", "Client", "SEC8")
        ' Only the first row is read; the pattern holds for any logout row of this user.
        Assert.Matches("^AUT\d{10}$", CStr(Scalar("SELECT qAutEvent_ID FROM _UserAuthenticationLog WHERE U_ID = 'SEC8' AND Event_Type = 'Logout'")))
        Dim first = CStr(Scalar("SELECT MIN(qEventId) FROM aaAAAEventLog WHERE EventUserID = 'SEC8'"))
        Dim last = CStr(Scalar("SELECT MAX(qEventId) FROM aaAAAEventLog WHERE EventUserID = 'SEC8'"))
        Assert.Matches("^EVT\d{10}$", first)
        ' The prefix is stripped and the numbers are compared; for example, keys ending in 41 and
        ' 42 pass. String MIN and MAX order these keys correctly only because every key has the
        ' same prefix and zero-filled width.
        Assert.True(CLng(last.Substring(3)) > CLng(first.Substring(3)))
        ' The stored description joins the message and the stack trace under fixed labels, with
        ' the message first.
        Assert.Equal("ErrorMessage:Boom again StackTrace:at Form1", CStr(Scalar("SELECT EventDesc FROM aaAAAEventLog WHERE qEventId = '" & last & "'")))
    End Sub

    ' Roles, permissions and their links are written; a user's permissions for one form are read through them.
    <Fact>
    Public Sub RolePermissionsReachTheUsersForm()
        Dim s = Setting()
        ' Typed rows are added by position: role id, then title, then an empty third column.
        Dim role As New dsCISecurity.RoleDataTable : role.Rows.Add("SEC12R", "Sec role", "")
        s.UpdateRole(role)
        Dim perm As New dsCISecurity.PermissionDataTable
        ' The two permissions share one control name but sit on different forms. This lets the
        ' later lookups tell filtering by form apart from filtering by control.
        perm.Rows.Add("SEC12P1", "frmSec12", "btnSave", "Sec12 save") : perm.Rows.Add("SEC12P2", "frmOther", "btnSave", "Sec12 other")
        s.UpdatePermission(perm)
        Dim rp As New dsCISecurity.RolePermissionDataTable
        rp.Rows.Add("SEC12R", "SEC12P1") : rp.Rows.Add("SEC12R", "SEC12P2")
        s.UpdateRolePermission(rp)
        ' The user id here needs no row in _Users, because the link alone is written.
        Dim ur As New dsCISecurity.UserRoleDataTable : ur.Rows.Add("SEC12U", "SEC12R")
        s.UpdateUserRole(ur)

        Assert.Equal("SEC12R", s.GetRolebyTitle("Sec role")(0)("qRole"))
        Assert.Equal(2, s.GetRolePermissionViewbyRoleID("SEC12R").Count)
        Assert.Equal("SEC12P1", s.GetPermissionbyDesc("Sec12 save")(0)("qPermission"))
        Assert.Equal("SEC12R", s.GetUserRoleViewbyUserID("SEC12U")(0)("qRole"))
        Assert.Equal(1, s.GetRolebyID("SEC12R").Count)
        Assert.Equal(1, s.GetUserRolebyUser("SEC12U").Count)
        ' Counts only this test's rows, since other permissions on the same control name can exist
        ' in the database.
        Assert.Equal(2, s.GetPermissionbyControlName("btnSave").Rows.Cast(Of DataRow).Count(Function(r) CStr(r("qPermission")).StartsWith("SEC12")))
        Assert.Contains(s.GetAllRole().Rows.Cast(Of DataRow), Function(r) CStr(r("qRole")) = "SEC12R")
        Assert.Contains(s.GetAllPermission().Rows.Cast(Of DataRow), Function(r) CStr(r("qPermission")) = "SEC12P2")
        Dim security = Basic(Of ISecurityService)("SecurityService")
        ' The role holds both permissions, yet only the frmSec12 one comes back. So the lookup
        ' goes through the user's roles and also filters by form.
        Assert.Equal("SEC12P1", Assert.Single(security.GetUserFormPermission("SEC12U", "frmSec12").Rows.Cast(Of DataRow))("qPermission"))
        ' A permission taken from the role is gone from the user's form.
        Dim links = s.GetRolePermissionbyID("SEC12R")
        ' Delete only marks the row as deleted. UpdateRolePermission then receives that marked row
        ' and removes the link in the database.
        links.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("qPermission")) = "SEC12P2").Delete()
        s.UpdateRolePermission(links)
        Assert.Equal(1, s.GetRolePermissionbyID("SEC12R").Count)
        ' With its link gone, frmOther yields nothing for the user, even though the permission row
        ' itself still exists.
        Assert.Equal(0, security.GetUserFormPermission("SEC12U", "frmOther").Count)
    End Sub

    <Fact>
    Public Sub ChangedUserIsSavedAndAuditedUnderTheCaller()
        AddUser("SEC10", "Pass10")
        Dim s = Setting()
        Dim user = s.GetUserByID("SEC10")
        user(0).JobTitle = "Clerk10"
        ' The row that was read is edited in place and sent back, so it travels as a modified row
        ' rather than a new one.
        s.Update_User(user)
        Assert.Equal("Clerk10", s.GetUserByID("SEC10")(0).JobTitle)
        ' Exactly one UPDATE audit row, logged under the identity the test client calls with, must
        ' carry the new job title. Filtering on that value keeps audits from other tests out of
        ' the count.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM aaAAAAuditLog WHERE TableName = '_Users' AND ActionType = 'UPDATE' AND Category = 'Enquiry' AND UserID = 'admin' AND StatementValues LIKE '%Clerk10%'")))
    End Sub

    <Fact>
    Public Sub PasswordChangeNeedsTheOldPasswordAndRestrictedListIsServed()
        AddUser("SEC11", "Old11")
        Dim s = Setting()
        ' A wrong old password returns False and leaves the account in a state where the next
        ' call, with the right old password, still succeeds.
        Assert.False(s.User_ChangePassword("SEC11", "wrong", "New11"))
        Assert.True(s.User_ChangePassword("SEC11", "Old11", "New11"))
        ' The server's HashPassword gives the same value that is stored, so the stored password is
        ' a hash and not plain text.
        Assert.Equal(s.HashPassword("New11", "SEC11"), s.GetUserByID("SEC11")(0).Password)
        Assert.Equal(ClassSecurity.AuthenticationResult.Authorized, LogIn("SEC11", "New11"))
        ' The row is inserted straight into the table. Both reads then find it, one by exact value
        ' and one in the full list.
        Scalar("INSERT INTO _UserRestrictedPassword (Password) VALUES ('sec11pass')")
        Assert.Equal(1, s.GetRSTPasswordByName("sec11pass").Count)
        Assert.Contains(s.Get_UserRestrictedPassword().Rows.Cast(Of DataRow), Function(r) CStr(r("Password")) = "sec11pass")
    End Sub

    <Fact>
    Public Sub PasswordHistoryGivesOnlyTheLatestBarredGenerations()
        Dim hst As New dsCISecurity._UserPasswordHstDataTable
        For i = 1 To 7
            ' Seven generations are stored on successive days, with hash7 the newest. With five
            ' barred generations, the lookup returns hash7 down to hash3, newest first.
            hst.Rows.Add("SEC11H", #1/1/2026#.AddDays(i), "hash" & i)
        Next
        Dim s = Setting()
        s.Update_UserPasswordHst(hst)
        Dim barred = s.Get_UserPasswordHstByUserID("SEC11H") ' PasswordBarPreviousGen = 5
        Assert.Equal({"hash7", "hash6", "hash5", "hash4", "hash3"}, barred.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Password"))))
        ' The All variant ignores the barred-generation limit and returns every stored generation.
        Assert.Equal(7, s.Get_UserPasswordHstByUserIDAll("SEC11H").Count)
    End Sub

    <Fact>
    Public Sub UserGetsOnlyTheReportsItsRoleAllows()
        ' Two reports of the same type let the test show that the role gets only the one it
        ' allows.
        Scalar("INSERT INTO ReportWizardSdf (qRepID, qRepGrp, RepName, ReportType) VALUES ('SEC13A', 'G', 'A', 'SEC13'), ('SEC13B', 'G', 'B', 'SEC13')")
        ' The user-role link is written directly, without creating the role or user rows.
        Scalar("INSERT INTO UserRole (qUserID, qRole) VALUES ('SEC13U', 'SEC13R')")
        Dim s = Setting()
        ' Refresh fills in the role's report permission rows, which start with Allow off, as the
        ' next assertion checks.
        s.RoleReportPermission_RefreshPermission("SEC13R")
        Dim perms = s.GetRoleReportPermission("SEC13R")
        Assert.True(perms.Rows.Cast(Of DataRow).All(Function(r) Not CBool(r("Allow"))))
        ' Only report A is turned on, and then the whole table is saved.
        perms.Rows.Cast(Of DataRow).Single(Function(r) CStr(r("qRepID")) = "SEC13A")("Allow") = True
        s.UpdateRoleReportPermission(perms)
        ' The lookup by user and report type goes from UserRole to the role's allowed rows, so
        ' only report A comes back.
        Dim reports = Service(Of IGeneralService)("GeneralService").RoleReportPermission_GetByUser("SEC13U", "SEC13")
        Assert.Equal("SEC13A", Assert.Single(reports.Rows.Cast(Of DataRow))("qRepID"))
    End Sub

    <Fact>
    Public Sub SettingIsAddedChangedAndReadByTypeAndName()
        Dim s = Setting()
        Assert.Contains(s.GetSettingCategory().Rows.Cast(Of DataRow), Function(r) CStr(r("S_Type")) = "Security")
        Dim dt As New dsCISecurity._SettingDataTable
        ' S_Type and S_Desc are set through the row indexer and the other two columns through
        ' typed properties. All four are given before the row is added.
        Dim r1 = dt.New_SettingRow() : r1.S_Name = "SEC14_Setting" : r1.S_Value = "one" : r1("S_Type") = "SEC14" : r1("S_Desc") = ""
        dt.Rows.Add(r1)
        s.UpdateSetting(dt)
        ' Reading back by type returns the saved row, which is then changed and saved again. This
        ' shows UpdateSetting handles both an added row and a modified row.
        Dim saved = s.GetSettingBySettingType("SEC14")
        saved(0).S_Value = "two"
        s.UpdateSetting(saved)
        Dim utilities = Service(Of IUtilitiesService)("UtilitiesService")
        Assert.Equal("two", utilities.GetCompanySetting("SEC14_Setting"))
        ' The external-server sign-in switch is off in this database.
        Assert.False(utilities.UseFendarenServerAuthentication())
    End Sub
End Class
