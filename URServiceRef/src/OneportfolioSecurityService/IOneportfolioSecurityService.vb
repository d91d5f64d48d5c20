' Defines request message bodies for five service operations. Four carry a start and end date,
' plus a user string, a table string, both or neither. The fifth carries three strings: v_sSeqNo,
' v_sExcpType and v_sException. Each class names a wrapper element and namespace, and each field's
' Order sets where that field appears inside the wrapper, so the outgoing body matches the service
' contract. The classes share no state, and no call order is needed beyond filling the fields
' before the message is sent.
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace OneportfolioSecurityService
    
    ''' <summary>
    ''' IsWrapped:=true puts every body member inside one element named by WrapperName in
    ''' WrapperNamespace. Renaming the wrapper or changing its namespace without the same change on
    ''' the service would make the message unrecognisable there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRange", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeRequest
        
        ''' <summary>
        ''' Order fixes each element's position within the wrapper, so v_dtStart is always written
        ''' before v_dtEnd. Date is a value type and can never be null. If it is left unset, it is
        ''' sent as Date.MinValue.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        ''' <summary>
        ''' The empty constructor lets the serialization layer create an instance before it fills
        ''' the fields. It leaves both dates at Date.MinValue.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' This constructor only copies its arguments into the fields. It does not check that
        ''' v_dtStart comes before v_dtEnd.
        ''' </summary>
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
        End Sub
    End Class
    
    ''' <summary>
    ''' Same layout as the date-range request, with v_sUser added as the third body element under
    ''' its own wrapper name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeUser", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        ''' <summary>
        ''' IsNullable:=true makes the XML serializer write a null string as an element marked
        ''' xsi:nil rather than leaving the element out. An empty string is sent as an empty element
        ''' instead.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUser As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date, ByVal v_sUser As String)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
            Me.v_sUser = v_sUser
        End Sub
    End Class
    
    ''' <summary>
    ''' This class carries all four values. Their Order values run from 0 to 3 in the order start,
    ''' end, user, table.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeUserTable", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeUserTableRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUser As String
        
        ''' <summary>
        ''' v_sTable takes Order 3 here but Order 2 in the table-only request, because its position
        ''' depends on which other members the message has.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sTable As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date, ByVal v_sUser As String, ByVal v_sTable As String)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
            Me.v_sUser = v_sUser
            Me.v_sTable = v_sTable
        End Sub
    End Class
    
    ''' <summary>
    ''' This class carries the dates and a table string with no user. Only the wrapper name tells it
    ''' apart from the user-only request, whose third element has a different name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeTable", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeTableRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        ''' <summary>
        ''' Like the user field, a null v_sTable is sent as a nil element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sTable As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date, ByVal v_sTable As String)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
            Me.v_sTable = v_sTable
        End Sub
    End Class
    
    ''' <summary>
    ''' This message holds only strings, each nullable. Any or all of them may be sent as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AddSODEODExcp", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AddSODEODExcpRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sSeqNo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sExcpType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2), _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sException As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The arguments are copied in the same order as their Order values, 0 to 2. The
        ''' constructor applies no validation.
        ''' </summary>
        Public Sub New(ByVal v_sSeqNo As String, ByVal v_sExcpType As String, ByVal v_sException As String)
            MyBase.New
            Me.v_sSeqNo = v_sSeqNo
            Me.v_sExcpType = v_sExcpType
            Me.v_sException = v_sException
        End Sub
    End Class
        
End Namespace
