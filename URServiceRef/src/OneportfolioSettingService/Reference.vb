Option Strict On
Option Explicit On


Namespace OneportfolioSettingService
    
    ''' <summary>
    ''' The only body members are two dates, Order 0 then 1. A Date is a value type and is always
    ''' written, so a request built with the empty constructor sends Date.MinValue for both.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRange", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeRequest
        
        ''' <summary>
        ''' Order fixes this element's position inside the wrapper. Renumbering or swapping Order
        ''' values changes the wire layout, so they must stay in step with the service's contract.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        ''' <summary>
        ''' Used when a message is materialized. Both dates stay at Date.MinValue until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameters shadow the fields, so Me. is what targets the field rather than the
        ''' argument. No check is made that the start precedes the end.
        ''' </summary>
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the same date pair as the range request, followed by a user string at Order 2.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeUser", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        ''' <summary>
        ''' With IsNullable true, XmlSerializer writes a Nothing value as an element marked xsi:nil
        ''' instead of omitting it. The service therefore always receives a user element, possibly
        ''' nil.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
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
    ''' Carries the date pair, the user at Order 2 and the table at Order 3. The table-only request
    ''' below puts its table string at Order 2, so the same field name sits at different positions
    ''' in the two contracts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeUserTable", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeUserTableRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUser As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sTable As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order matches the Order values: start, end, user, table.
        ''' </summary>
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date, ByVal v_sUser As String, ByVal v_sTable As String)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
            Me.v_sUser = v_sUser
            Me.v_sTable = v_sTable
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the date pair and a table string at Order 2, with no user element between them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetaaAAAAuditLogByDateRangeTable", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetaaAAAAuditLogByDateRangeTableRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public v_dtStart As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1)>  _
        Public v_dtEnd As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sTable As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Leaves the table as passed, so Nothing goes out as a nil element rather than an empty
        ''' string.
        ''' </summary>
        Public Sub New(ByVal v_dtStart As Date, ByVal v_dtEnd As Date, ByVal v_sTable As String)
            MyBase.New
            Me.v_dtStart = v_dtStart
            Me.v_dtEnd = v_dtEnd
            Me.v_sTable = v_sTable
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other contracts, every member is a nullable string and no dates are sent. A
    ''' request from the empty constructor therefore carries three nil elements under XmlSerializer.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AddSODEODExcp", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AddSODEODExcpRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sSeqNo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sExcpType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sException As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fields are assigned in wrapper Order: sequence number, then type, then exception text.
        ''' </summary>
        Public Sub New(ByVal v_sSeqNo As String, ByVal v_sExcpType As String, ByVal v_sException As String)
            MyBase.New
            Me.v_sSeqNo = v_sSeqNo
            Me.v_sExcpType = v_sExcpType
            Me.v_sException = v_sException
        End Sub
    End Class
    
End Namespace
