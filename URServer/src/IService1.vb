Imports System.ServiceModel

' NOTE: You can use the "Rename" command on the "Refactor" menu to change the interface name "IService1" in both code and config file together.
<ServiceContract>
Public Interface IService1

    ''' <summary>
    ''' Unlike the other contracts, this interface carries neither ExceptionShielding nor
    ''' FaultContract, so it declares no faults.
    ''' </summary>
    <OperationContract()>
    Function GetData(value As Integer) As String

    <OperationContract()>
    Function GetDataUsingDataContract(composite As CompositeType) As CompositeType

End Interface
