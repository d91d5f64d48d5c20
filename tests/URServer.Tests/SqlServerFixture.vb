''' <summary>Starts the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:14330 with a fresh data folder built from
''' UNITREG.sql and OnePort.sql, for every test class in the "Database" collection; stops it at the end.</summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public Const Port As Integer = 14330
    Private ReadOnly Server As Process
    Private ReadOnly DataDir As String
    Private ReadOnly Log As New StringBuilder

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(root, "URServer.sln"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
            If root Is Nothing Then Throw New InvalidOperationException("URServer.sln not found above " & AppDomain.CurrentDomain.BaseDirectory)
        End While
        If PortAnswers() Then Throw New InvalidOperationException("Port " & Port & " is already taken (another SQL Server stand-in still running?)")
        DataDir = Path.Combine(Path.GetTempPath(), "urserver-sql-" & Guid.NewGuid().ToString("N"))
        Dim q = Function(p As String) """" & Path.Combine(root, p) & """"
        Dim psi As New ProcessStartInfo("mono", String.Join(" ", q("stubs/SqlServer/bin/Debug/net48/SqlServer.exe"), Port, """" & DataDir & """",
                                                             "UNITREG=" & q("001_URServer/database/UNITREG.sql"), "OnePort=" & q("stubs/OnePortfolio/OnePort.sql"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Server = Process.Start(psi)
        AddHandler Server.OutputDataReceived, AddressOf Logged
        AddHandler Server.ErrorDataReceived, AddressOf Logged
        Server.BeginOutputReadLine() : Server.BeginErrorReadLine()
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do
            If Server.HasExited Then
                Server.WaitForExit()
                Throw New InvalidOperationException("SQL Server stand-in exited: " & Log.ToString())
            End If
            If PortAnswers() Then Exit Do
            If DateTime.Now > deadline Then
                Server.Kill()
                Throw New TimeoutException("SQL Server stand-in did not open port " & Port)
            End If
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Private Shared Function PortAnswers() As Boolean
        Try
            Using c As New Net.Sockets.TcpClient("127.0.0.1", Port)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    Private Sub Logged(sender As Object, e As DataReceivedEventArgs)
        SyncLock Log
            Log.AppendLine(e.Data)
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConnection.ClearAllPools()
        If Not Server.HasExited Then Server.Kill() : Server.WaitForExit(5000)
        Try
            Directory.Delete(DataDir, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
