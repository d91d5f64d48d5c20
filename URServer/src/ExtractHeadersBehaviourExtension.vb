Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.Collections.ObjectModel
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Dispatcher
Imports System.ServiceModel.Configuration

Public Class ExtractHeadersBehaviourExtension
    Inherits BehaviorExtensionElement
    Implements IServiceBehavior

    Public Overrides ReadOnly Property BehaviorType() As Type
        Get
            Return GetType(ExtractHeadersBehaviourExtension)
        End Get
    End Property

    Protected Overrides Function CreateBehavior() As Object
        Return Me
    End Function

    Private Sub Validate(serviceDescription As ServiceDescription, _
      serviceHostBase As ServiceHostBase) _
      Implements IServiceBehavior.Validate
        '
        'This is used to make a change at runtime so no validation
        'is required just implement the interface
        '
    End Sub

    Private Sub AddBindingParameters(serviceDescription As ServiceDescription, _
      serviceHostBase As ServiceHostBase, ByVal endpoints _
      As Collection(Of ServiceEndpoint), bindingParameters _
      As BindingParameterCollection) _
      Implements IServiceBehavior.AddBindingParameters
        '
        'There is nothing for us to add as this is a dispatch
        'time activity not a runtime requirement.
        '
    End Sub

    Private Sub ApplyDispatchBehavior(serviceDescription _
      As ServiceDescription, serviceHostBase As ServiceHostBase) _
      Implements IServiceBehavior.ApplyDispatchBehavior

        '
        'for each dispatcher
        '
        For channelDispatcherIndex As Integer = 0 To serviceHostBase.ChannelDispatchers.Count - 1

            'Cast the channel dispatcher to the appropriate type... in our case
            'we know what these objects as they are channels and we are a channel extension
            '
            Dim channelDispatcher = CType(serviceHostBase.ChannelDispatchers(channelDispatcherIndex), ChannelDispatcher)

            '
            'Get hold of each endpoint
            '
            If channelDispatcher IsNot Nothing Then
                For Each endpointDispatcher In channelDispatcher.Endpoints
                    '
                    'Add our custom message inspector to the message inspectors collection
                    '
                    Dim inspector As New MessageInspector
                    endpointDispatcher.DispatchRuntime.MessageInspectors.Add(inspector)
                Next
            End If

        Next

    End Sub

End Class
