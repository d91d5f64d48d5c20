Option Strict Off
Option Explicit On


Namespace OneportfolioSettingService

    'The OnePortfolio setting service's copy of its security dataset: the user table its replies carry.
    <Global.System.Serializable(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.Xml.Serialization.XmlRootAttribute("dsClSecurity")>
    Partial Public Class dsClSecurity
        Inherits Global.System.Data.DataSet

        Public Sub New()
            MyBase.New
            Me.DataSetName = "dsClSecurity"
            Me.Tables.Add(New _UserDataTable())
        End Sub

        <Global.System.Serializable(),
         Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetDataTableSchema")>
        Partial Public Class _UserDataTable
            Inherits Global.System.Data.TypedTableBase(Of _UserRow)

            Public Sub New()
                MyBase.New
                Me.TableName = "_User"
                For Each name As String In New String() {"U_ID", "FirstName", "LastName", "Email", "MobilePhone"}
                    Me.Columns.Add(name, GetType(String))
                Next
                Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("U_ID")}
            End Sub

            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
            End Sub

            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            Default Public ReadOnly Property Item(ByVal index As Integer) As _UserRow
                Get
                    Return CType(Me.Rows(index), _UserRow)
                End Get
            End Property

            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New _UserRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(_UserRow)
            End Function

            'XmlSerializer looks for the schema-provider method on the class itself, not on DataTable.
            Public Shared Shadows Function GetDataTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
                Return Global.System.Data.DataTable.GetDataTableSchema(xs)
            End Function
        End Class

        Partial Public Class _UserRow
            Inherits Global.System.Data.DataRow

            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
            End Sub

            Public Property U_ID() As String
                Get
                    Return CType(Me("U_ID"), String)
                End Get
                Set
                    Me("U_ID") = Value
                End Set
            End Property

            Public Property FirstName() As String
                Get
                    Return CType(Me("FirstName"), String)
                End Get
                Set
                    Me("FirstName") = Value
                End Set
            End Property

            Public Property LastName() As String
                Get
                    Return CType(Me("LastName"), String)
                End Get
                Set
                    Me("LastName") = Value
                End Set
            End Property

            Public Property Email() As String
                Get
                    Return CType(Me("Email"), String)
                End Get
                Set
                    Me("Email") = Value
                End Set
            End Property

            Public Property MobilePhone() As String
                Get
                    Return CType(Me("MobilePhone"), String)
                End Get
                Set
                    Me("MobilePhone") = Value
                End Set
            End Property
        End Class
    End Class
End Namespace
