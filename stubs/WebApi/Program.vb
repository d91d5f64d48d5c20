' Stand-in for the two web services the e-mail jobs call, which can't be reached here: SendGrid's mail-send API
' (POST v3/mail/send) and the PRILEDOR web API's delivery status (GET Email/SendGridWebHook_GetStatus/{id}).
' It keeps each message it receives as <folder>/<message id>.json and answers "delivered" for a kept message.
' Usage: WebApi.exe <port> <folder>
Module Program

    Sub Main(ByVal args As String())
        Dim folder As String = args(1)
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Web API stand-in listening on port " & args(0))
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context, folder)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
            context.Response.Close()
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal folder As String)
        Dim path As String = context.Request.Url.AbsolutePath
        Dim response As HttpListenerResponse = context.Response
        If context.Request.HttpMethod = "POST" AndAlso path.EndsWith("/v3/mail/send") Then
            Dim id As String = Guid.NewGuid().ToString("N")
            Using reader As New StreamReader(context.Request.InputStream)
                File.WriteAllText(System.IO.Path.Combine(folder, id & ".json"), reader.ReadToEnd())
            End Using
            response.StatusCode = 202
            response.AddHeader("X-Message-Id", id)
        ElseIf context.Request.HttpMethod = "GET" AndAlso path.Contains("/Email/SendGridWebHook_GetStatus/") Then
            Dim id As String = path.Substring(path.LastIndexOf("/"c) + 1)
            If id <> "" AndAlso File.Exists(System.IO.Path.Combine(folder, id & ".json")) Then
                Dim body As Byte() = Text.Encoding.UTF8.GetBytes("{""_event"":""delivered"",""reason"":null}")
                response.ContentType = "application/json"
                response.OutputStream.Write(body, 0, body.Length)
            Else
                response.StatusCode = 404
            End If
        Else
            response.StatusCode = 404
        End If
    End Sub
End Module
