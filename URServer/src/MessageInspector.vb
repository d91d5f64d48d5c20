Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Dispatcher

Public Class MessageInspector
    Implements IDispatchMessageInspector

    ''' <summary>
    ''' Turns the string returned by AfterReceiveRequest, which WCF passes back here as
    ''' correlationState, into a SessionState header with an empty namespace; "IdleTimeout" is sent
    ''' as "expired", the other two names pass through unchanged, and any other state adds no
    ''' header.
    ''' </summary>
    Public Sub BeforeSendReply(ByRef reply As Message, correlationState As Object) Implements IDispatchMessageInspector.BeforeSendReply
        If correlationState IsNot Nothing AndAlso correlationState.ToString.Equals("IdleTimeout") Then
            Dim header As MessageHeader = MessageHeader.CreateHeader("SessionState", String.Empty, "expired")
            reply.Headers.Add(header)
        ElseIf correlationState IsNot Nothing AndAlso correlationState.ToString.Equals("sessionKicked") Then
            Dim header As MessageHeader = MessageHeader.CreateHeader("SessionState", String.Empty, "sessionKicked")
            reply.Headers.Add(header)
        ElseIf correlationState IsNot Nothing AndAlso correlationState.ToString.Equals("sessionMissing") Then
            Dim header As MessageHeader = MessageHeader.CreateHeader("SessionState", String.Empty, "sessionMissing")
            reply.Headers.Add(header)
        End If
    End Sub

    Public Function AfterReceiveRequest(ByRef request As Message, channel As IClientChannel, instanceContext As InstanceContext) As Object Implements IDispatchMessageInspector.AfterReceiveRequest
        ' Headers are read from the current operation context, not from the request parameter.
        Dim headers As MessageHeaders = OperationContext.Current.IncomingMessageHeaders

        Dim user As New UserSecurityInfo
        '' Get the custom header value.    
        If headers.FindHeader("sessionHeader", String.Empty) >= 0 Then
            ' With session security off, the header is neither checked nor stored in the message
            ' properties.
            If FendarenURServer.EnableUserSession = True Then ' First, Check if session security is turn on
                ' The header value is expected as user ID and client IP separated by a semicolon;
                ' a value with no semicolon yields only the ID and skips the checks down to
                ' storing the headers.
                Dim headerStrArr() As String = headers.GetHeader(Of String)("sessionHeader", String.Empty).Split(";"c)
                user.U_ID = headerStrArr(0)
                If headerStrArr.Length > 1 Then
                    user.clientIPAddress = headerStrArr(1)
                    user.LastAccess = DateTime.Now
                    Dim value As UserSecurityInfo = Nothing

                    ' ConcurrentSessionAllowed is tested for True, False and Nothing separately;
                    ' this block is entered when concurrency is allowed or left unset.
                    If FendarenURServer.ConcurrentSessionAllowed = True OrElse FendarenURServer.ConcurrentSessionAllowed Is Nothing Then
                        ' Only when concurrency is explicitly True and no timeout is set must the
                        ' caller appear in the concurrent-login list with the same ID and IP.
                        If FendarenURServer.sessiontTimeoutPeriod <= 0 AndAlso Not FendarenURServer.ConcurrentSessionAllowed Is Nothing Then
                            If Not FendarenURServer.userSessionConcurrentLogin.Any(Function(x) x.U_ID = user.U_ID AndAlso x.clientIPAddress = user.clientIPAddress) Then
                                request = Nothing

                                Return "sessionMissing"
                            Else
                                Dim concurrentUserSessionInstance As UserSecurityInfo = FendarenURServer.userSessionConcurrentLogin.Where(Function(x) x.U_ID = user.U_ID AndAlso x.clientIPAddress = user.clientIPAddress).FirstOrDefault
                                If Not concurrentUserSessionInstance Is Nothing Then
                                    concurrentUserSessionInstance.LastAccess = DateTime.Now
                                End If
                            End If
                            ' Returning here accepts the request without adding the headers to the
                            ' message properties.
                            Return Nothing
                        End If
                    End If
                    Dim userIP As String = ""
                    ' A kicked entry is considered only when concurrency is False or unset, and it
                    ' triggers a reply only when its IP matches the caller's and the setting is
                    ' not Nothing.
                    If FendarenURServer.userSessionKicked.TryGetValue(user.U_ID, userIP) AndAlso (FendarenURServer.ConcurrentSessionAllowed = False OrElse FendarenURServer.ConcurrentSessionAllowed Is Nothing) Then
                        If userIP.Equals(user.clientIPAddress) AndAlso Not FendarenURServer.ConcurrentSessionAllowed Is Nothing Then
                            request = Nothing
                            Dim value2 As String = Nothing
                            ' Removing the kicked entry means later requests from that user no
                            ' longer take this branch.
                            FendarenURServer.userSessionKicked.TryRemove(user.U_ID, value2)
                            Return "sessionKicked"
                        End If
                    End If
                    ' The timeout applies only to users found in userSessionList; with a period of
                    ' 20 minutes, a same-IP entry last accessed more than 1200 seconds ago is
                    ' expired.
                    If FendarenURServer.sessiontTimeoutPeriod > 0 AndAlso FendarenURServer.userSessionList.TryGetValue(user.U_ID, value) Then
                        ' Yes, user session exist, check if user entered the same IP address
                        If value IsNot Nothing AndAlso value.clientIPAddress.Equals(user.clientIPAddress) AndAlso DateDiff(DateInterval.Second, value.LastAccess, DateTime.Now) > (FendarenURServer.sessiontTimeoutPeriod * 60) Then
                            ' Time out. Kick user and terminate session, user have to login again
                            FendarenURServer.userSessionList.TryRemove(user.U_ID, Nothing)
                            ' Expiry also drops the caller's concurrent-login entries for this ID
                            ' and IP.
                            FendarenURServer.userSessionConcurrentLogin.RemoveAll(Function(x) x.U_ID = user.U_ID AndAlso x.clientIPAddress = user.clientIPAddress)
                            request = Nothing
                            Return "IdleTimeout"
                        ElseIf value IsNot Nothing AndAlso value.clientIPAddress.Equals(user.clientIPAddress) Then
                            ' Same IP address, let the application continue to run
                        ElseIf FendarenURServer.ConcurrentSessionAllowed = True AndAlso FendarenURServer.userSessionConcurrentLogin.Any(Function(x) x.U_ID = user.U_ID AndAlso x.clientIPAddress = user.clientIPAddress) AndAlso Not FendarenURServer.ConcurrentSessionAllowed Is Nothing Then
                            ' Allow concurrent login with different IP address
                            Dim concurrentUserSessionInstance As UserSecurityInfo = FendarenURServer.userSessionConcurrentLogin.Where(Function(x) x.U_ID = user.U_ID AndAlso x.clientIPAddress = user.clientIPAddress).FirstOrDefault
                            ' A caller whose IP differs from the stored session has LastAccess
                            ' refreshed only for a matching concurrent entry; otherwise the
                            ' request continues with nothing updated.
                            If Not concurrentUserSessionInstance Is Nothing Then
                                concurrentUserSessionInstance.LastAccess = DateTime.Now
                            End If
                        End If
                    Else
                        ' Reached when the timeout is off or the user has no stored session; only
                        ' a user missing from userSessionList is rejected.
                        If Not FendarenURServer.userSessionList.TryGetValue(user.U_ID, value) Then
                            request = Nothing
                            Return "sessionMissing"
                        End If
                    End If
                End If

                If Not headers Is Nothing Then
                    ' Code running later in the same operation can read the stored headers under
                    ' the key "sessionHeader".
                    OperationContext.Current.IncomingMessageProperties.Add("sessionHeader", headers)
                End If
            End If
        End If

        ' Nothing as the correlation state means BeforeSendReply adds no header.
        Return Nothing
    End Function
End Class
