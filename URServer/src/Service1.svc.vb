' Sample service that echoes a number as text and returns a CompositeType, adding a suffix when
' its flag is set.
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports URServiceRef.ByDesign
   
Public Class Service1
    Implements IService1

    Public Function GetData(ByVal value As Integer) As String Implements IService1.GetData
        Return String.Format("You entered: {0}", value)
    End Function

    Public Function GetDataUsingDataContract(ByVal composite As CompositeType) As CompositeType Implements IService1.GetDataUsingDataContract
        If composite Is Nothing Then
            Throw New ArgumentNullException("composite")
        End If
        ' E.g. StringValue "abc" with BoolValue True comes back as "abcSuffix" on the same
        ' instance.
        If composite.BoolValue Then
            composite.StringValue += "Suffix"
        End If
        Return composite
    End Function
End Class
