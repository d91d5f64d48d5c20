' Stand-in for the outside OnePortfolio server (a sign-in service, not rebuilt here): the operations of its security
' and setting services that this server's URServiceRef clients call, over basic HTTP on 127.0.0.1. Its users come from
' users.txt beside the program (or the file named as the second argument). Authentication reads the user and password
' from the client's authentication string as this server does (ClassSecurity.GetUserInfo) and refuses a wrong
' password; the setting service does not check the caller's credentials.
' Usage: mono OnePortfolio.exe PORT [USERS.txt]   (serves http://127.0.0.1:PORT/OnePortfolio/SecurityService.svc
' and .../SettingService.svc)
Module Program

    Friend Users As New List(Of String())

    Sub Main(ByVal args As String())
        Dim file = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "users.txt"))
        For Each line In System.IO.File.ReadAllLines(file)
            If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then Users.Add(line.Split("|"c))
        Next
        Dim baseAddress = "http://127.0.0.1:" & args(0) & "/OnePortfolio/"
        Dim security As New ServiceHost(GetType(SecurityService))
        security.AddServiceEndpoint(GetType(ISecurityServiceStandIn), New BasicHttpBinding(), baseAddress & "SecurityService.svc")
        Dim setting As New ServiceHost(GetType(SettingService))
        setting.AddServiceEndpoint(GetType(ISettingService), New BasicHttpBinding(), baseAddress & "SettingService.svc")
        security.Open()
        setting.Open()
        Console.WriteLine("OnePortfolio stand-in listening at " & baseAddress)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Friend Function FindUser(ByVal userId As String) As String()
        Return Users.Find(Function(u) String.Equals(u(0), userId, StringComparison.OrdinalIgnoreCase))
    End Function
End Module

<ServiceContract(Name:="ISecurityService", [Namespace]:="http://tempuri.org/")>
Public Interface ISecurityServiceStandIn
    <OperationContract(Action:="http://tempuri.org/ISecurityService/Authentication", ReplyAction:="http://tempuri.org/ISecurityService/AuthenticationResponse"),
     XmlSerializerFormat(SupportFaults:=True)>
    Function Authentication(ByVal request As AuthenticationRequest) As AuthenticationResponse
End Interface

Public Class SecurityService
    Implements ISecurityServiceStandIn

    Public Function Authentication(ByVal request As AuthenticationRequest) As AuthenticationResponse Implements ISecurityServiceStandIn.Authentication
        Dim login = URServer.ClassSecurity.GetUserInfo(request.AuthenticationString)
        Dim user = FindUser(login.U_ID)
        If user IsNot Nothing AndAlso user(1) = login.Password Then
            Return New AuthenticationResponse(ClassSecurityAuthenticationResult.Authorized, "")
        End If
        Return New AuthenticationResponse(ClassSecurityAuthenticationResult.WrongUserPass, "Wrong user ID or password.")
    End Function
End Class

Public Class SettingService
    Implements ISettingService

    Public Function Get_UserByUserID(ByVal v_sUserID As String) As dsClSecurity._UserDataTable Implements ISettingService.Get_UserByUserID
        Return UserTable(Users.FindAll(Function(u) String.Equals(u(0), v_sUserID, StringComparison.OrdinalIgnoreCase)))
    End Function

    Public Function Get_UserList() As dsClSecurity._UserDataTable Implements ISettingService.Get_UserList
        Return UserTable(Users)
    End Function

    Private Function UserTable(ByVal list As List(Of String())) As dsClSecurity._UserDataTable
        Dim table As New dsClSecurity._UserDataTable
        For Each u In list
            table.Rows.Add(u(0), u(2), u(3), u(4), u(5))
        Next
        Return table
    End Function
End Class
