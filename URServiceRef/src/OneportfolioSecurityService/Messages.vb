Option Strict On
Option Explicit On


Namespace OneportfolioSecurityService
    
    ''' <summary>
    ''' Request message for the UpdateSession operation. Because IsWrapped is set, its body members
    ''' are written inside one element named by WrapperName in WrapperNamespace, and both must match
    ''' what the service reads. DebuggerStepThrough makes the debugger step over its constructors,
    ''' and EditorBrowsable Advanced hides it from default member lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UpdateSession", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UpdateSessionRequest
        
        ''' <summary>
        ''' Written as the first child of the wrapper, since Order 0 is the lowest value here. When
        ''' the contract is serialized by XmlSerializer, IsNullable makes a Nothing value go out as
        ''' an element marked nil instead of being left out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public AuthenticationString As String
        
        ''' <summary>
        ''' Leaves AuthenticationString Nothing until the caller or the serializer sets it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the single body member in one call; the parameterless constructor above stays for
        ''' code that sets the field later.
        ''' </summary>
        Public Sub New(ByVal AuthenticationString As String)
            MyBase.New
            ' Me. is needed because the parameter and the field share a name; without it the
            ' parameter would be assigned to itself and the field would stay Nothing.
            Me.AuthenticationString = AuthenticationString
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply of UpdateSession: with no body members the wrapper element arrives empty, so the call
    ''' returns no data to the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UpdateSessionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UpdateSessionResponse
        
        ''' <summary>
        ''' Nothing to set, because a new instance is already a complete reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the Authentication operation. Its five members are written inside the wrapper by
    ''' their Order values, 0 to 4, not by the order their fields are declared in.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Authentication", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AuthenticationRequest
        
        ''' <summary>
        ''' Element names come from the field names, since no attribute here sets a Name, so
        ''' renaming a field renames the element the service must recognize.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public AuthenticationString As String
        
        ''' <summary>
        ''' Order 1 places this right after AuthenticationString inside the Authentication wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sIPAddress As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sMachineName As String
        
        ''' <summary>
        ''' r_sErrMesg also appears, at Order 1, in AuthenticationResponse, so a value under this
        ''' name is sent with the request and another comes back in the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sErrMesg As String
        
        ''' <summary>
        ''' Order 4 puts this member last; adding a member between existing ones means renumbering
        ''' the later Order values to keep the sequence the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sClientAppVersion As String
        
        ''' <summary>
        ''' Leaves all five strings Nothing, and each one goes out as a nil element if it is not
        ''' set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters run in the same sequence as the Order values; since all five are strings,
        ''' arguments swapped by position still compile and are sent under the wrong element names.
        ''' </summary>
        Public Sub New(ByVal AuthenticationString As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByVal r_sErrMesg As String, ByVal v_sClientAppVersion As String)
            MyBase.New
            Me.AuthenticationString = AuthenticationString
            Me.v_sIPAddress = v_sIPAddress
            Me.v_sMachineName = v_sMachineName
            Me.r_sErrMesg = r_sErrMesg
            Me.v_sClientAppVersion = v_sClientAppVersion
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply of Authentication: the result object comes first and the error message second.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AuthenticationResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class AuthenticationResponse
        
        ''' <summary>
        ''' Unlike the string members, this has no XmlElement IsNullable setting. Under
        ''' XmlSerializer a Nothing result is therefore left out of the reply rather than sent as
        ''' nil, and a missing element leaves the field Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public AuthenticationResult As URServiceRef.OneportfolioSecurityService.ClassSecurityAuthenticationResult
        
        ''' <summary>
        ''' Holds only the reply's own r_sErrMesg element. It is a separate field from
        ''' AuthenticationRequest.r_sErrMesg, so the text sent in the request is not here unless the
        ''' service sends it back.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sErrMesg As String
        
        ''' <summary>
        ''' Leaves AuthenticationResult and r_sErrMesg Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets both members from the arguments; either may be Nothing.
        ''' </summary>
        Public Sub New(ByVal AuthenticationResult As URServiceRef.OneportfolioSecurityService.ClassSecurityAuthenticationResult, ByVal r_sErrMesg As String)
            MyBase.New
            Me.AuthenticationResult = AuthenticationResult
            Me.r_sErrMesg = r_sErrMesg
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for GetUserFormPermission; its reply type carries the same wrapper name with the
    ''' Response suffix and holds a typed table.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUserFormPermission", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetUserFormPermissionRequest
        
        ''' <summary>
        ''' Order 0, so this is written before FormName inside the GetUserFormPermission wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public UserID As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public FormName As String
        
        ''' <summary>
        ''' Leaves UserID and FormName Nothing; under XmlSerializer both are then sent as nil
        ''' elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' UserID comes first, as in Order 0. Both are strings, so swapped arguments compile and
        ''' send each value under the other's element.
        ''' </summary>
        Public Sub New(ByVal UserID As String, ByVal FormName As String)
            MyBase.New
            Me.UserID = UserID
            Me.FormName = FormName
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetUserFormPermissionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetUserFormPermissionResponse
        
        ''' <summary>
        ''' A typed DataTable from dsClSecurity. IsNullable lets the service send a nil element, so
        ''' this field can be Nothing and needs a check before rows are read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetUserFormPermissionResult As URServiceRef.dsClSecurity.v_UserRolePermissionDataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given table as it is, with no copy taken, so later changes made through the
        ''' caller's reference show through this field.
        ''' </summary>
        Public Sub New(ByVal GetUserFormPermissionResult As URServiceRef.dsClSecurity.v_UserRolePermissionDataTable)
            MyBase.New
            Me.GetUserFormPermissionResult = GetUserFormPermissionResult
        End Sub
    End Class
    
    ''' <summary>
    ''' GetClientAppVersion takes no arguments, so its request is only the empty wrapper element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetClientAppVersion", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetClientAppVersionRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetClientAppVersionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetClientAppVersionResponse
        
        ''' <summary>
        ''' The only body member; a nil element in the reply gives Nothing here, not an empty
        ''' string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetClientAppVersionResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the version string as given, Nothing included.
        ''' </summary>
        Public Sub New(ByVal GetClientAppVersionResult As String)
            MyBase.New
            Me.GetClientAppVersionResult = GetClientAppVersionResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty request; only the wrapper name GetServerName tells it apart on the wire from the other
    ''' argument-less requests in this namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetServerName", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetServerNameRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetServerNameResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetServerNameResponse
        
        ''' <summary>
        ''' The element name GetServerNameResult is taken from the field; the field is Nothing when
        ''' the reply carries a nil element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetServerNameResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetServerNameResult As String)
            MyBase.New
            Me.GetServerNameResult = GetServerNameResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Argument-less request, the same shape as GetServerNameRequest but with its own wrapper name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetServerLocal", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetServerLocalRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetServerLocalResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetServerLocalResponse
        
        ''' <summary>
        ''' String result of GetServerLocal; it may be Nothing, as the element is nullable.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetServerLocalResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetServerLocalResult As String)
            MyBase.New
            Me.GetServerLocalResult = GetServerLocalResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Argument-less request; its body is an empty GetDomain wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetDomain", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetDomainRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetDomainResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetDomainResponse
        
        ''' <summary>
        ''' String result of GetDomain, Nothing when the reply element is nil.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetDomainResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetDomainResult As String)
            MyBase.New
            Me.GetDomainResult = GetDomainResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Argument-less request; its body is an empty GetRoleSource wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetRoleSource", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetRoleSourceRequest
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="GetRoleSourceResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class GetRoleSourceResponse
        
        ''' <summary>
        ''' String result of GetRoleSource. Like the other string results here, nil arrives as
        ''' Nothing and an empty element arrives as an empty string.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public GetRoleSourceResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetRoleSourceResult As String)
            MyBase.New
            Me.GetRoleSourceResult = GetRoleSourceResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for ValidateOnePortfolioUser with four strings in Order 0 to 3; any of them may be
    ''' Nothing and is then sent as a nil element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ValidateOnePortfolioUser", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ValidateOnePortfolioUserRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUsername As String
        
        ''' <summary>
        ''' Order 1, after the username; each of the four elements is matched to its field by name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sEmail As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFirstName As String
        
        ''' <summary>
        ''' The element name follows the field's lowercase n exactly, and XML names are
        ''' case-sensitive, so this must stay as the service spells it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sLastname As String
        
        ''' <summary>
        ''' Leaves all four strings Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order follows the Order values: username, email, first name, last name.
        ''' </summary>
        Public Sub New(ByVal v_sUsername As String, ByVal v_sEmail As String, ByVal v_sFirstName As String, ByVal v_sLastname As String)
            MyBase.New
            Me.v_sUsername = v_sUsername
            Me.v_sEmail = v_sEmail
            Me.v_sFirstName = v_sFirstName
            Me.v_sLastname = v_sLastname
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ValidateOnePortfolioUserResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ValidateOnePortfolioUserResponse
        
        ''' <summary>
        ''' A Boolean, so it can't be Nothing and has no IsNullable setting. The parameterless
        ''' constructor leaves it False, which looks the same as a False answer from the service.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public ValidateOnePortfolioUserResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ValidateOnePortfolioUserResult As Boolean)
            MyBase.New
            Me.ValidateOnePortfolioUserResult = ValidateOnePortfolioUserResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for UpdateUserRole with two string members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UpdateUserRole", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UpdateUserRoleRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUser As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sRole As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' User first, then role, matching Order 0 and 1. Both are strings, so a swapped pair
        ''' compiles unnoticed.
        ''' </summary>
        Public Sub New(ByVal v_sUser As String, ByVal v_sRole As String)
            MyBase.New
            Me.v_sUser = v_sUser
            Me.v_sRole = v_sRole
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply with no body members: UpdateUserRole gives the caller no data back.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="UpdateUserRoleResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class UpdateUserRoleResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for DelUserRoleByUserID: the same v_sUser element as UpdateUserRoleRequest, but
    ''' alone and inside a different wrapper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DelUserRoleByUserID", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DelUserRoleByUserIDRequest
        
        ''' <summary>
        ''' The same element name as in UpdateUserRoleRequest, but it is read by a different
        ''' operation because the wrapper differs.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sUser As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores v_sUser as given, Nothing included.
        ''' </summary>
        Public Sub New(ByVal v_sUser As String)
            MyBase.New
            Me.v_sUser = v_sUser
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply of DelUserRoleByUserID, carrying no result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="DelUserRoleByUserIDResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class DelUserRoleByUserIDResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for User_Role_ReportPermission_GetData; qRoleId is sent as a string, and the reply
    ''' is the typed table in User_Role_ReportPermission_GetDataResponse.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="User_Role_ReportPermission_GetData", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class User_Role_ReportPermission_GetDataRequest
        
        ''' <summary>
        ''' Sent under the element name qRoleId; renaming the field would change that name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public qRoleId As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores qRoleId as given; an empty string goes out as an empty element, and Nothing goes
        ''' out as a nil one.
        ''' </summary>
        Public Sub New(ByVal qRoleId As String)
            MyBase.New
            Me.qRoleId = qRoleId
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="User_Role_ReportPermission_GetDataResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class User_Role_ReportPermission_GetDataResponse
        
        ''' <summary>
        ''' Typed table from dsClSecurity; as a nullable element it can arrive as Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public User_Role_ReportPermission_GetDataResult As URServiceRef.dsClSecurity._User_Role_ReportPermission_GetDataDataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the typed table reference as given, without copying it.
        ''' </summary>
        Public Sub New(ByVal User_Role_ReportPermission_GetDataResult As URServiceRef.dsClSecurity._User_Role_ReportPermission_GetDataDataTable)
            MyBase.New
            Me.User_Role_ReportPermission_GetDataResult = User_Role_ReportPermission_GetDataResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for User_Role_ReportPermission_Update, which sends a whole table rather than single
    ''' values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="User_Role_ReportPermission_Update", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class User_Role_ReportPermission_UpdateRequest
        
        ''' <summary>
        ''' An untyped System.Data.DataTable, unlike the typed table the GetData reply carries. A
        ''' DataTable writes itself out with its schema, and its serialization fails when TableName
        ''' is empty, so a table sent here needs a name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public data As System.Data.DataTable
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps a reference to the caller's table rather than a copy, so the rows sent are those
        ''' present when the call serializes the message.
        ''' </summary>
        Public Sub New(ByVal data As System.Data.DataTable)
            MyBase.New
            Me.data = data
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply of User_Role_ReportPermission_Update.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="User_Role_ReportPermission_UpdateResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class User_Role_ReportPermission_UpdateResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for ExecuteIntegrationFunction with one string argument; its reply below has no body
    ''' members, so no result comes back in the message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ExecuteIntegrationFunction", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ExecuteIntegrationFunctionRequest
        
        ''' <summary>
        ''' Order 0 and the only member of the ExecuteIntegrationFunction wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public v_sFunction As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets v_sFunction; Nothing is allowed and goes out as a nil element.
        ''' </summary>
        Public Sub New(ByVal v_sFunction As String)
            MyBase.New
            Me.v_sFunction = v_sFunction
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ExecuteIntegrationFunctionResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class ExecuteIntegrationFunctionResponse
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
End Namespace
