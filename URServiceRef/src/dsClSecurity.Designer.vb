Option Strict Off
Option Explicit On


'The OnePortfolio security service's dataset, with the two tables its replies carry.
<Global.System.Serializable(),
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.Xml.Serialization.XmlRootAttribute("dsClSecurity")>
Partial Public Class dsClSecurity
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dsClSecurity"
        Me.Tables.Add(New v_UserRolePermissionDataTable())
        Me.Tables.Add(New _User_Role_ReportPermission_GetDataDataTable())
    End Sub

    <Global.System.Serializable(),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetDataTableSchema")>
    Partial Public Class v_UserRolePermissionDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("v_UserRolePermission")
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        'XmlSerializer looks for the schema-provider method on the class itself, not on DataTable.
        Public Shared Shadows Function GetDataTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return Global.System.Data.DataTable.GetDataTableSchema(xs)
        End Function
    End Class

    <Global.System.Serializable(),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetDataTableSchema")>
    Partial Public Class _User_Role_ReportPermission_GetDataDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("_User_Role_ReportPermission_GetData")
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        'XmlSerializer looks for the schema-provider method on the class itself, not on DataTable.
        Public Shared Shadows Function GetDataTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return Global.System.Data.DataTable.GetDataTableSchema(xs)
        End Function
    End Class
End Class
