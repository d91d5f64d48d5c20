Option Strict On
Option Explicit On


Namespace OneportfolioSettingService

    ''' <summary>
    ''' The OnePortfolio setting service: the two user look-ups this server calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="OneportfolioSettingService.ISettingService")>  _
    Public Interface ISettingService

        ''' <summary>
        ''' Action and ReplyAction are the SOAP action strings the service routes on. The
        ''' FaultContract lets a ServiceFault sent by the service arrive as a typed fault on the
        ''' client, and XmlSerializerFormat with SupportFaults serializes both the message and that
        ''' fault with XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISettingService/Get_UserByUserID", ReplyAction:="http://tempuri.org/ISettingService/Get_UserByUserIDResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISettingService/Get_UserByUserIDServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function Get_UserByUserID(ByVal v_sUserID As String) As dsClSecurity._UserDataTable

        ''' <summary>
        ''' Takes no argument and returns the same typed user table as Get_UserByUserID, under its
        ''' own Action strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISettingService/Get_UserList", ReplyAction:="http://tempuri.org/ISettingService/Get_UserListResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType(ServiceFault), Action:="http://tempuri.org/ISettingService/Get_UserListServiceFaultFault", Name:="ServiceFault", [Namespace]:="http://schemas.datacontract.org/2004/07/FendarenSvc"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function Get_UserList() As dsClSecurity._UserDataTable
    End Interface

    ''' <summary>
    ''' Client proxy whose calls go through the ClientBase channel for ISettingService.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SettingServiceClient
        Inherits System.ServiceModel.ClientBase(Of URServiceRef.OneportfolioSettingService.ISettingService)
        Implements URServiceRef.OneportfolioSettingService.ISettingService

        ''' <summary>
        ''' The parameterless base constructor reads the single client endpoint configured for this
        ''' contract, and throws if the configuration has none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Function Get_UserByUserID(ByVal v_sUserID As String) As dsClSecurity._UserDataTable Implements URServiceRef.OneportfolioSettingService.ISettingService.Get_UserByUserID
            ' Forwards through Channel, which opens on first use; a fault or transport error
            ' surfaces as an exception from this call.
            Return MyBase.Channel.Get_UserByUserID(v_sUserID)
        End Function

        Public Function Get_UserList() As dsClSecurity._UserDataTable Implements URServiceRef.OneportfolioSettingService.ISettingService.Get_UserList
            Return MyBase.Channel.Get_UserList()
        End Function
    End Class
End Namespace
