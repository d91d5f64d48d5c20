''' <summary>Starts, as start.sh does, the stand-ins on 127.0.0.1 (SQL Server 14330 with a fresh data folder built from
''' UNITREG.sql and OnePort.sql, web API 8095, LDAP 3890, SMTP 2525, OnePortfolio 8091) and then the server (URServer.exe,
''' base address http://127.0.0.1:8090/URServer), for every test class in the "Server" collection; stops them at the end.</summary>
Public Class ServerFixture
    Implements IDisposable

    Public Const BaseAddress As String = "http://127.0.0.1:8090/URServer"
    Public ReadOnly Root As String
    ''' <summary>
    ''' Each fixture gets a fresh temporary folder, named with a new GUID, for the database, web,
    ''' mail and event-log data. Dispose deletes it.
    ''' </summary>
    Public ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "urserver-test-" & Guid.NewGuid().ToString("N"))
    Public Server As Process
    Private ReadOnly StandIns As New List(Of Process)
    ''' <summary>
    ''' Holds the output of every started process. Reader threads write to it, so every access locks
    ''' on it.
    ''' </summary>
    Private ReadOnly Log As New StringBuilder

    Public Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binaries until the solution file is found. TrimEnd matters
        ' because a trailing separator would make GetDirectoryName return the same folder. At the
        ' filesystem root GetDirectoryName returns Nothing, which ends the search with an error.
        While Not File.Exists(Path.Combine(Root, "URServer.sln"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
            If Root Is Nothing Then Throw New InvalidOperationException("URServer.sln not found above " & AppDomain.CurrentDomain.BaseDirectory)
        End While
        ' Startup is refused if any needed port already answers, since a leftover process there
        ' would take the tests' connections.
        For Each port In {14330, 8095, 3890, 2525, 8091, 8090}
            If PortAnswers(port) Then Throw New InvalidOperationException("Port " & port & " is already taken (a server or stand-in still running?)")
        Next
        StartStandIn(14330, "SqlServer", Q(Path.Combine(DataDir, "sql")), "UNITREG=" & Q(Path.Combine(Root, "URServer/database/UNITREG.sql")), "OnePort=" & Q(Path.Combine(Root, "stubs/OnePortfolio/OnePort.sql")))
        StartStandIn(8095, "WebApi", Q(Path.Combine(DataDir, "webapi")))
        StartStandIn(3890, "Ldap")
        StartStandIn(2525, "Smtp", "/var/lib/urserver/smtp/localhost.pfx", "registry", "StandIn1", Q(Path.Combine(DataDir, "smtp")))
        StartStandIn(8091, "OnePortfolio")
        ' The server starts only after every helper answers on its port. Its readiness is judged
        ' from the shared log text, not from a port check.
        Server = Start(Path.Combine(Root, "URServer/src/bin/Debug/net48/URServer.exe"))
        WaitFor(Function() Log.ToString().Contains("All Services are active"), Server, "URServer")
    End Sub

    Private Shared Function Q(p As String) As String
        Return """" & p & """"
    End Function

    Private Sub StartStandIn(port As Integer, name As String, ParamArray args As String())
        ' The port is always the first argument, followed by the arguments for that service.
        Dim p = Start(Path.Combine(Root, "stubs", name, "bin/Debug/net48", name & ".exe"), port.ToString() & " " & String.Join(" ", args))
        StandIns.Add(p)
        WaitFor(Function() PortAnswers(port), p, name)
    End Sub

    Private Function Start(exe As String, Optional args As String = "") As Process
        ' Runs the program under mono with all three streams redirected. Standard input lets
        ' Dispose send Enter to the server, and output and error feed the log.
        Dim psi As New ProcessStartInfo("mono", Q(exe) & " " & args) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True, .RedirectStandardError = True,
            .WorkingDirectory = Path.GetDirectoryName(exe)}
        ' MONO_IOMAP set to all makes Mono ignore differences in path case and separators.
        ' MONO_EVENTLOG_TYPE sends EventLog writes to a local folder.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("MONO_EVENTLOG_TYPE") = "local:" & Path.Combine(DataDir, "eventlog")
        Dim p = Process.Start(psi)
        AddHandler p.OutputDataReceived, AddressOf Logged
        AddHandler p.ErrorDataReceived, AddressOf Logged
        ' Asynchronous reading starts only after the handlers are attached, so no early line is
        ' lost.
        p.BeginOutputReadLine() : p.BeginErrorReadLine()
        Return p
    End Function

    Private Sub WaitFor(ready As Func(Of Boolean), p As Process, name As String)
        ' Polls every 200 ms for up to 60 seconds. If the process exits or time runs out,
        ' everything started so far is stopped, and the collected output goes into the exception.
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do Until ready()
            If p.HasExited OrElse DateTime.Now > deadline Then
                Try
                    Dispose()
                Catch ex As InvalidOperationException
                End Try
                Throw New InvalidOperationException(name & " did not start: " & Log.ToString())
            End If
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    Public Shared Function PortAnswers(port As Integer) As Boolean
        Try
            ' A completed TCP connect means something is listening. A refused connect raises
            ' SocketException and gives False; other exceptions propagate.
            Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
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

    ''' <summary>What the server and the stand-ins printed so far.</summary>
    Public ReadOnly Property Output As String
        Get
            SyncLock Log
                Return Log.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears the pools so the tests' idle SQL connections are closed before the database
        ' process is killed.
        SqlConnection.ClearAllPools()
        ' Enter stops the server (StopService) and the program ends. Mono's HTTP listener may take a host's whole close
        ' timeout (one minute) to close; a server still running after that gets its threads printed (SIGQUIT), then ends.
        Dim stopped As Boolean = True
        If Server IsNot Nothing AndAlso Not Server.HasExited Then
            Server.StandardInput.WriteLine()
            ' The two-minute wait is twice the one-minute close timeout.
            stopped = Server.WaitForExit(120000)
            If Not stopped Then Process.Start("kill", "-QUIT " & Server.Id).WaitForExit() : Server.WaitForExit(3000) : Server.Kill()
        End If
        For Each p In StandIns
            ' Helper processes get no graceful stop and are killed at once.
            If Not p.HasExited Then p.Kill() : p.WaitForExit(5000)
        Next
        Try
            ' An IOException while deleting the folder is ignored, so leftover locked files do not
            ' fail the run.
            Directory.Delete(DataDir, True)
        Catch ex As IOException
        End Try
        ' This is thrown last, after everything has been stopped, and carries the final 8000
        ' characters of output.
        If Not stopped Then Throw New InvalidOperationException("URServer did not stop on Enter: " & Right(Output, 8000))
    End Sub
End Class

''' <summary>
''' Ties the fixture to the Server collection. xUnit builds one instance shared by every class
''' marked with it, disposes it after the last one, and runs those classes one after another rather
''' than in parallel.
''' </summary>
<CollectionDefinition("Server")>
Public Class ServerCollection
    Implements ICollectionFixture(Of ServerFixture)
End Class
