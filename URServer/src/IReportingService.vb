' Declares a WCF contract with one operation that returns connection details as a string array,
' with ServiceFault as its declared fault.
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<ServiceContract>
<Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF.ExceptionShielding>
Public Interface IReportingService
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetConnectionInfo() As String()

End Interface
