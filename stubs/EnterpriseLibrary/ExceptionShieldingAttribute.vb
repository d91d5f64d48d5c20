' Stands in for Enterprise Library's ExceptionShieldingAttribute (Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF),
' which is not served here. Own code: an unhandled exception reaches the caller as a fault carrying its message.

''' <summary>
''' On a contract (or service class): every exception an operation lets escape, other than a FaultException, is sent as
''' FaultException(Of T) where T is the operation's first FaultContract type (its MessageText and StackTraceText set when
''' it has them), or as a plain FaultException with the exception's message when the operation declares none.
''' </summary>
<AttributeUsage(AttributeTargets.Class Or AttributeTargets.Interface)>
Public NotInheritable Class ExceptionShieldingAttribute
    Inherits Attribute
    Implements IContractBehavior, IServiceBehavior, IErrorHandler

    ' Request action -> the operation's first declared fault.
    Private ReadOnly faults As New Dictionary(Of String, FaultDescription)

    Private Sub AddErrorHandler(contract As ContractDescription, dispatcher As ChannelDispatcher)
        For Each operation In contract.Operations
            If operation.Faults.Count > 0 Then faults(operation.Messages(0).Action) = operation.Faults(0)
        Next
        If Not dispatcher.ErrorHandlers.Contains(Me) Then dispatcher.ErrorHandlers.Add(Me)
    End Sub

    Public Sub ApplyDispatchBehavior(contractDescription As ContractDescription, endpoint As ServiceEndpoint, dispatchRuntime As DispatchRuntime) Implements IContractBehavior.ApplyDispatchBehavior
        AddErrorHandler(contractDescription, dispatchRuntime.ChannelDispatcher)
    End Sub

    Public Sub ApplyDispatchBehavior(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase) Implements IServiceBehavior.ApplyDispatchBehavior
        For Each dispatcher As ChannelDispatcher In serviceHostBase.ChannelDispatchers
            For Each endpoint In dispatcher.Endpoints
                Dim serviceEndpoint = serviceDescription.Endpoints.Find(endpoint.EndpointAddress.Uri)
                If serviceEndpoint IsNot Nothing Then AddErrorHandler(serviceEndpoint.Contract, dispatcher)
            Next
        Next
    End Sub

    Public Function HandleError([error] As Exception) As Boolean Implements IErrorHandler.HandleError
        Return True
    End Function

    Public Sub ProvideFault([error] As Exception, version As MessageVersion, ByRef fault As Message) Implements IErrorHandler.ProvideFault
        If TypeOf [error] Is FaultException Then Return
        Dim description As FaultDescription = Nothing
        Dim context = OperationContext.Current
        Dim shielded As FaultException
        If context IsNot Nothing AndAlso faults.TryGetValue(context.IncomingMessageHeaders.Action, description) Then
            Dim detail = Activator.CreateInstance(description.DetailType)
            description.DetailType.GetProperty("MessageText")?.SetValue(detail, [error].Message)
            description.DetailType.GetProperty("StackTraceText")?.SetValue(detail, [error].StackTrace)
            shielded = CType(Activator.CreateInstance(GetType(FaultException(Of )).MakeGenericType(description.DetailType), detail, New FaultReason([error].Message)), FaultException)
        Else
            shielded = New FaultException(New FaultReason([error].Message), FaultCode.CreateReceiverFaultCode(Nothing))
        End If
        fault = Message.CreateMessage(version, shielded.CreateMessageFault(), If(description?.Action, shielded.Action))
    End Sub

    Public Sub AddBindingParameters(contractDescription As ContractDescription, endpoint As ServiceEndpoint, bindingParameters As BindingParameterCollection) Implements IContractBehavior.AddBindingParameters
    End Sub

    Public Sub ApplyClientBehavior(contractDescription As ContractDescription, endpoint As ServiceEndpoint, clientRuntime As ClientRuntime) Implements IContractBehavior.ApplyClientBehavior
    End Sub

    Public Sub Validate(contractDescription As ContractDescription, endpoint As ServiceEndpoint) Implements IContractBehavior.Validate
    End Sub

    Public Sub AddBindingParameters(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase, endpoints As ObjectModel.Collection(Of ServiceEndpoint), bindingParameters As BindingParameterCollection) Implements IServiceBehavior.AddBindingParameters
    End Sub

    Public Sub Validate(serviceDescription As ServiceDescription, serviceHostBase As ServiceHostBase) Implements IServiceBehavior.Validate
    End Sub
End Class
