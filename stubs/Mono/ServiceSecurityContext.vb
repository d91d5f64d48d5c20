' Stands in for System.ServiceModel.ServiceSecurityContext, compiled into URServer: on Mono its Current is always Nothing
' (and PrimaryIdentity empty) even in a secured call. Here Current names the user of the call's incoming
' UserNameSecurityToken, and is Nothing outside a secured call, as on .NET.

''' <summary>
''' The caller's identity in the current WCF operation; the project's code reads only Current.PrimaryIdentity.Name.
''' </summary>
Public Class ServiceSecurityContext

    Private ReadOnly identity As Global.System.Security.Principal.IIdentity

    Private Sub New(userName As String)
        identity = New Global.System.Security.Principal.GenericIdentity(userName, "UserName")
    End Sub

    Public ReadOnly Property PrimaryIdentity As Global.System.Security.Principal.IIdentity
        Get
            Return identity
        End Get
    End Property

    Public Shared ReadOnly Property Current As ServiceSecurityContext
        Get
            Dim context = Global.System.ServiceModel.OperationContext.Current
            If context Is Nothing OrElse context.IncomingMessageProperties.Security Is Nothing Then Return Nothing
            For Each token In context.IncomingMessageProperties.Security.IncomingSupportingTokens
                Dim userNameToken = TryCast(token.SecurityToken, Global.System.IdentityModel.Tokens.UserNameSecurityToken)
                If userNameToken IsNot Nothing Then Return New ServiceSecurityContext(userNameToken.UserName)
            Next
            Return Nothing
        End Get
    End Property

End Class
