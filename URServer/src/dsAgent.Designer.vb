Option Strict Off
Option Explicit On

'''<summary>
'''The agents' typed DataSet: agents, agencies, commission set-up, agent history and agent payments.
'''</summary>
Partial Public Class dsAgent
    Inherits Global.System.Data.DataSet

    Private tableAgentSdf As AgentSdfDataTable

    Private tableAgencySdf As AgencySdfDataTable

    Private tableAgentSdfHst As AgentSdfHstDataTable

    Private tableAgentRankingDetails As AgentRankingDetailsDataTable

    Private tableAgentComCategorySdf As AgentComCategorySdfDataTable

    Private tableAgentTypeSdf As AgentTypeSdfDataTable

    Private tableSubAgentTypeSdf As SubAgentTypeSdfDataTable

    Private tableCommChartSdf As CommChartSdfDataTable

    Private tableCommRelationshipSdf As CommRelationshipSdfDataTable

    Private tablev_AgentAccountHst As v_AgentAccountHstDataTable

    Private tablev_AgentOverrideHistory As v_AgentOverrideHistoryDataTable

    Private tablev_AgentTrailerHst As v_AgentTrailerHstDataTable

    Private tableAgentGroupSdf As AgentGroupSdfDataTable

    Private tableAgentFundTrailerSdf As AgentFundTrailerSdfDataTable

    Private tableAgentGroupAssignSdf As AgentGroupAssignSdfDataTable

    Private tableTrailerCommSdf As TrailerCommSdfDataTable

    Private tablespGetAgentAccountCommSum As spGetAgentAccountCommSumDataTable

    Private tablespGetAgentAccountCommDetails As spGetAgentAccountCommDetailsDataTable

    Private tablespGetAgentListing As spGetAgentListingDataTable

    Private tableMasterAgentHst As MasterAgentHstDataTable

    Private tableAgentPaymentTrn As AgentPaymentTrnDataTable

    Private tablespBulkCreateCommChart As spBulkCreateCommChartDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    Private Sub InitClass()
        Me.DataSetName = "dsAgent"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsAgent.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAgentSdf = New AgentSdfDataTable()
        MyBase.Tables.Add(Me.tableAgentSdf)
        Me.tableAgencySdf = New AgencySdfDataTable()
        MyBase.Tables.Add(Me.tableAgencySdf)
        Me.tableAgentSdfHst = New AgentSdfHstDataTable()
        MyBase.Tables.Add(Me.tableAgentSdfHst)
        Me.tableAgentRankingDetails = New AgentRankingDetailsDataTable()
        MyBase.Tables.Add(Me.tableAgentRankingDetails)
        Me.tableAgentComCategorySdf = New AgentComCategorySdfDataTable()
        MyBase.Tables.Add(Me.tableAgentComCategorySdf)
        Me.tableAgentTypeSdf = New AgentTypeSdfDataTable()
        MyBase.Tables.Add(Me.tableAgentTypeSdf)
        Me.tableSubAgentTypeSdf = New SubAgentTypeSdfDataTable()
        MyBase.Tables.Add(Me.tableSubAgentTypeSdf)
        Me.tableCommChartSdf = New CommChartSdfDataTable()
        MyBase.Tables.Add(Me.tableCommChartSdf)
        Me.tableCommRelationshipSdf = New CommRelationshipSdfDataTable()
        MyBase.Tables.Add(Me.tableCommRelationshipSdf)
        Me.tablev_AgentAccountHst = New v_AgentAccountHstDataTable()
        MyBase.Tables.Add(Me.tablev_AgentAccountHst)
        Me.tablev_AgentOverrideHistory = New v_AgentOverrideHistoryDataTable()
        MyBase.Tables.Add(Me.tablev_AgentOverrideHistory)
        Me.tablev_AgentTrailerHst = New v_AgentTrailerHstDataTable()
        MyBase.Tables.Add(Me.tablev_AgentTrailerHst)
        Me.tableAgentGroupSdf = New AgentGroupSdfDataTable()
        MyBase.Tables.Add(Me.tableAgentGroupSdf)
        Me.tableAgentFundTrailerSdf = New AgentFundTrailerSdfDataTable()
        MyBase.Tables.Add(Me.tableAgentFundTrailerSdf)
        Me.tableAgentGroupAssignSdf = New AgentGroupAssignSdfDataTable()
        MyBase.Tables.Add(Me.tableAgentGroupAssignSdf)
        Me.tableTrailerCommSdf = New TrailerCommSdfDataTable()
        MyBase.Tables.Add(Me.tableTrailerCommSdf)
        Me.tablespGetAgentAccountCommSum = New spGetAgentAccountCommSumDataTable()
        MyBase.Tables.Add(Me.tablespGetAgentAccountCommSum)
        Me.tablespGetAgentAccountCommDetails = New spGetAgentAccountCommDetailsDataTable()
        MyBase.Tables.Add(Me.tablespGetAgentAccountCommDetails)
        Me.tablespGetAgentListing = New spGetAgentListingDataTable()
        MyBase.Tables.Add(Me.tablespGetAgentListing)
        Me.tableMasterAgentHst = New MasterAgentHstDataTable()
        MyBase.Tables.Add(Me.tableMasterAgentHst)
        Me.tableAgentPaymentTrn = New AgentPaymentTrnDataTable()
        MyBase.Tables.Add(Me.tableAgentPaymentTrn)
        Me.tablespBulkCreateCommChart = New spBulkCreateCommChartDataTable()
        MyBase.Tables.Add(Me.tablespBulkCreateCommChart)
    End Sub

    '''<summary>
    '''The body that each table's GetTypedTableSchema has in generated code, kept once here.
    '''</summary>
    Friend Overloads Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsAgent(), tableTypeName)
    End Function

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentSdfRow)

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnAgentName As Global.System.Data.DataColumn

        Private columnqAgencyCode As Global.System.Data.DataColumn

        Private columnqAgentType As Global.System.Data.DataColumn

        Private columnqSubAgentType As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnRank As Global.System.Data.DataColumn

        Private columnqMasterAgentCode As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentSdfRow
            Get
                Return CType(Me.Rows(index),AgentSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentSdfDataTable = CType(MyBase.Clone,AgentSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnAgentName = MyBase.Columns("AgentName")
            Me.columnqAgencyCode = MyBase.Columns("qAgencyCode")
            Me.columnqAgentType = MyBase.Columns("qAgentType")
            Me.columnqSubAgentType = MyBase.Columns("qSubAgentType")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnqMasterAgentCode = MyBase.Columns("qMasterAgentCode")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnAgentName = New Global.System.Data.DataColumn("AgentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentName)
            Me.columnqAgencyCode = New Global.System.Data.DataColumn("qAgencyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgencyCode)
            Me.columnqAgentType = New Global.System.Data.DataColumn("qAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentType)
            Me.columnqSubAgentType = New Global.System.Data.DataColumn("qSubAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSubAgentType)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnRank = New Global.System.Data.DataColumn("Rank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank)
            Me.columnqMasterAgentCode = New Global.System.Data.DataColumn("qMasterAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqMasterAgentCode)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentCode}, true))
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.Unique = true
            Me.columnqAgentCode.MaxLength = 15
            Me.columnAgentName.AllowDBNull = false
            Me.columnAgentName.MaxLength = 50
            Me.columnqAgencyCode.AllowDBNull = false
            Me.columnqAgencyCode.MaxLength = 15
            Me.columnqAgentType.AllowDBNull = false
            Me.columnqAgentType.MaxLength = 15
            Me.columnqSubAgentType.AllowDBNull = false
            Me.columnqSubAgentType.MaxLength = 15
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnRank.AllowDBNull = false
            Me.columnqMasterAgentCode.MaxLength = 15
            Me.columnStatus.MaxLength = 2
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentSdfRow() As AgentSdfRow
            Return CType(Me.NewRow,AgentSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentSdfDataTable")
        End Function
    End Class

    Partial Public Class AgentSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentSdf As AgentSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentSdf = CType(Me.Table,AgentSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgencySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgencySdfRow)

        Private columnqAgencyCode As Global.System.Data.DataColumn

        Private columnAgencyName As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgencySdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgencySdfRow
            Get
                Return CType(Me.Rows(index),AgencySdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgencySdfDataTable = CType(MyBase.Clone,AgencySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgencySdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgencyCode = MyBase.Columns("qAgencyCode")
            Me.columnAgencyName = MyBase.Columns("AgencyName")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgencyCode = New Global.System.Data.DataColumn("qAgencyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgencyCode)
            Me.columnAgencyName = New Global.System.Data.DataColumn("AgencyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgencyName)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgencyCode}, true))
            Me.columnqAgencyCode.AllowDBNull = false
            Me.columnqAgencyCode.Unique = true
            Me.columnqAgencyCode.MaxLength = 15
            Me.columnAgencyName.AllowDBNull = false
            Me.columnAgencyName.MaxLength = 50
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgencySdfRow() As AgencySdfRow
            Return CType(Me.NewRow,AgencySdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgencySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgencySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgencySdfDataTable")
        End Function
    End Class

    Partial Public Class AgencySdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgencySdf As AgencySdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgencySdf = CType(Me.Table,AgencySdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentSdfHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentSdfHstRow)

        Private columnId As Global.System.Data.DataColumn

        Private columnActionDate As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnAgentName As Global.System.Data.DataColumn

        Private columnqAgencyCode As Global.System.Data.DataColumn

        Private columnqAgentType As Global.System.Data.DataColumn

        Private columnqSubAgentType As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnRank As Global.System.Data.DataColumn

        Private columnqMasterAgentCode As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentSdfHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentSdfHstRow
            Get
                Return CType(Me.Rows(index),AgentSdfHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentSdfHstDataTable = CType(MyBase.Clone,AgentSdfHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentSdfHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnActionDate = MyBase.Columns("ActionDate")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnAgentName = MyBase.Columns("AgentName")
            Me.columnqAgencyCode = MyBase.Columns("qAgencyCode")
            Me.columnqAgentType = MyBase.Columns("qAgentType")
            Me.columnqSubAgentType = MyBase.Columns("qSubAgentType")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnqMasterAgentCode = MyBase.Columns("qMasterAgentCode")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnActionDate = New Global.System.Data.DataColumn("ActionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionDate)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnAgentName = New Global.System.Data.DataColumn("AgentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentName)
            Me.columnqAgencyCode = New Global.System.Data.DataColumn("qAgencyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgencyCode)
            Me.columnqAgentType = New Global.System.Data.DataColumn("qAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentType)
            Me.columnqSubAgentType = New Global.System.Data.DataColumn("qSubAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSubAgentType)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnRank = New Global.System.Data.DataColumn("Rank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank)
            Me.columnqMasterAgentCode = New Global.System.Data.DataColumn("qMasterAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqMasterAgentCode)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.ReadOnly = true
            Me.columnId.Unique = true
            Me.columnActionDate.AllowDBNull = false
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnAgentName.AllowDBNull = false
            Me.columnAgentName.MaxLength = 50
            Me.columnqAgencyCode.AllowDBNull = false
            Me.columnqAgencyCode.MaxLength = 15
            Me.columnqAgentType.AllowDBNull = false
            Me.columnqAgentType.MaxLength = 15
            Me.columnqSubAgentType.AllowDBNull = false
            Me.columnqSubAgentType.MaxLength = 15
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnRank.AllowDBNull = false
            Me.columnqMasterAgentCode.MaxLength = 15
            Me.columnStatus.MaxLength = 2
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentSdfHstRow() As AgentSdfHstRow
            Return CType(Me.NewRow,AgentSdfHstRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentSdfHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentSdfHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentSdfHstDataTable")
        End Function
    End Class

    Partial Public Class AgentSdfHstRow
        Inherits Global.System.Data.DataRow

        Private tableAgentSdfHst As AgentSdfHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentSdfHst = CType(Me.Table,AgentSdfHstDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentRankingDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentRankingDetailsRow)

        Private columnqAgentCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentRankingDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentRankingDetailsRow
            Get
                Return CType(Me.Rows(index),AgentRankingDetailsRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentRankingDetailsDataTable = CType(MyBase.Clone,AgentRankingDetailsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentRankingDetailsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentCode}, true))
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.Unique = true
            Me.columnqAgentCode.MaxLength = 15
        End Sub

        Public Function NewAgentRankingDetailsRow() As AgentRankingDetailsRow
            Return CType(Me.NewRow,AgentRankingDetailsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentRankingDetailsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentRankingDetailsRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentRankingDetailsDataTable")
        End Function
    End Class

    Partial Public Class AgentRankingDetailsRow
        Inherits Global.System.Data.DataRow

        Private tableAgentRankingDetails As AgentRankingDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentRankingDetails = CType(Me.Table,AgentRankingDetailsDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentComCategorySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentComCategorySdfRow)

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentComCategorySdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentComCategorySdfRow
            Get
                Return CType(Me.Rows(index),AgentComCategorySdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentComCategorySdfDataTable = CType(MyBase.Clone,AgentComCategorySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentComCategorySdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentComCategory}, true))
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.Unique = true
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentComCategorySdfRow() As AgentComCategorySdfRow
            Return CType(Me.NewRow,AgentComCategorySdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentComCategorySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentComCategorySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentComCategorySdfDataTable")
        End Function
    End Class

    Partial Public Class AgentComCategorySdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentComCategorySdf As AgentComCategorySdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentComCategorySdf = CType(Me.Table,AgentComCategorySdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentTypeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentTypeSdfRow)

        Private columnqAgentType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentTypeSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentTypeSdfRow
            Get
                Return CType(Me.Rows(index),AgentTypeSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentTypeSdfDataTable = CType(MyBase.Clone,AgentTypeSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentTypeSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentType = MyBase.Columns("qAgentType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentType = New Global.System.Data.DataColumn("qAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentType}, true))
            Me.columnqAgentType.AllowDBNull = false
            Me.columnqAgentType.Unique = true
            Me.columnqAgentType.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentTypeSdfRow() As AgentTypeSdfRow
            Return CType(Me.NewRow,AgentTypeSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentTypeSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentTypeSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentTypeSdfDataTable")
        End Function
    End Class

    Partial Public Class AgentTypeSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentTypeSdf As AgentTypeSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentTypeSdf = CType(Me.Table,AgentTypeSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SubAgentTypeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of SubAgentTypeSdfRow)

        Private columnqSubAgentType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SubAgentTypeSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SubAgentTypeSdfRow
            Get
                Return CType(Me.Rows(index),SubAgentTypeSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SubAgentTypeSdfDataTable = CType(MyBase.Clone,SubAgentTypeSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SubAgentTypeSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqSubAgentType = MyBase.Columns("qSubAgentType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqSubAgentType = New Global.System.Data.DataColumn("qSubAgentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSubAgentType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqSubAgentType}, true))
            Me.columnqSubAgentType.AllowDBNull = false
            Me.columnqSubAgentType.Unique = true
            Me.columnqSubAgentType.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewSubAgentTypeSdfRow() As SubAgentTypeSdfRow
            Return CType(Me.NewRow,SubAgentTypeSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SubAgentTypeSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SubAgentTypeSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "SubAgentTypeSdfDataTable")
        End Function
    End Class

    Partial Public Class SubAgentTypeSdfRow
        Inherits Global.System.Data.DataRow

        Private tableSubAgentTypeSdf As SubAgentTypeSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubAgentTypeSdf = CType(Me.Table,SubAgentTypeSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CommChartSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of CommChartSdfRow)

        Private columnqFundComCategory As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnAccountCAT As Global.System.Data.DataColumn

        Private columnCommRate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnUpfrontRate As Global.System.Data.DataColumn

        Private columnRedeemRate As Global.System.Data.DataColumn

        Private columnChargeCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CommChartSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CommChartSdfRow
            Get
                Return CType(Me.Rows(index),CommChartSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CommChartSdfDataTable = CType(MyBase.Clone,CommChartSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CommChartSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundComCategory = MyBase.Columns("qFundComCategory")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnAccountCAT = MyBase.Columns("AccountCAT")
            Me.columnCommRate = MyBase.Columns("CommRate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnUpfrontRate = MyBase.Columns("UpfrontRate")
            Me.columnRedeemRate = MyBase.Columns("RedeemRate")
            Me.columnChargeCode = MyBase.Columns("ChargeCode")
        End Sub

        Private Sub InitClass()
            Me.columnqFundComCategory = New Global.System.Data.DataColumn("qFundComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundComCategory)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnAccountCAT = New Global.System.Data.DataColumn("AccountCAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountCAT)
            Me.columnCommRate = New Global.System.Data.DataColumn("CommRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommRate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnUpfrontRate = New Global.System.Data.DataColumn("UpfrontRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpfrontRate)
            Me.columnRedeemRate = New Global.System.Data.DataColumn("RedeemRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemRate)
            Me.columnChargeCode = New Global.System.Data.DataColumn("ChargeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundComCategory, Me.columnqAgentComCategory, Me.columnAccountCAT}, true))
            Me.columnqFundComCategory.AllowDBNull = false
            Me.columnqFundComCategory.MaxLength = 15
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnAccountCAT.AllowDBNull = false
            Me.columnAccountCAT.MaxLength = 8
            Me.columnCommRate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnUpfrontRate.AllowDBNull = false
            Me.columnUpfrontRate.DefaultValue = CType(0R,Double)
            Me.columnRedeemRate.AllowDBNull = false
            Me.columnRedeemRate.DefaultValue = CType(0R,Double)
            Me.columnChargeCode.AllowDBNull = false
            Me.columnChargeCode.DefaultValue = CType("",String)
            Me.columnChargeCode.MaxLength = 20
        End Sub

        Public Function NewCommChartSdfRow() As CommChartSdfRow
            Return CType(Me.NewRow,CommChartSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CommChartSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CommChartSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "CommChartSdfDataTable")
        End Function
    End Class

    Partial Public Class CommChartSdfRow
        Inherits Global.System.Data.DataRow

        Private tableCommChartSdf As CommChartSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCommChartSdf = CType(Me.Table,CommChartSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CommRelationshipSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of CommRelationshipSdfRow)

        Private columnMstRank As Global.System.Data.DataColumn

        Private columnSubRank As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnOverrideRate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CommRelationshipSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CommRelationshipSdfRow
            Get
                Return CType(Me.Rows(index),CommRelationshipSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CommRelationshipSdfDataTable = CType(MyBase.Clone,CommRelationshipSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CommRelationshipSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnMstRank = MyBase.Columns("MstRank")
            Me.columnSubRank = MyBase.Columns("SubRank")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnOverrideRate = MyBase.Columns("OverrideRate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnMstRank = New Global.System.Data.DataColumn("MstRank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMstRank)
            Me.columnSubRank = New Global.System.Data.DataColumn("SubRank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubRank)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnOverrideRate = New Global.System.Data.DataColumn("OverrideRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverrideRate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMstRank, Me.columnSubRank, Me.columnqAgentComCategory}, true))
            Me.columnMstRank.AllowDBNull = false
            Me.columnSubRank.AllowDBNull = false
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnOverrideRate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewCommRelationshipSdfRow() As CommRelationshipSdfRow
            Return CType(Me.NewRow,CommRelationshipSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CommRelationshipSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CommRelationshipSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "CommRelationshipSdfDataTable")
        End Function
    End Class

    Partial Public Class CommRelationshipSdfRow
        Inherits Global.System.Data.DataRow

        Private tableCommRelationshipSdf As CommRelationshipSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCommRelationshipSdf = CType(Me.Table,CommRelationshipSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_AgentAccountHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AgentAccountHstRow)

        Private columnCloseDate As Global.System.Data.DataColumn

        Private columnqTranID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "v_AgentAccountHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_AgentAccountHstRow
            Get
                Return CType(Me.Rows(index),v_AgentAccountHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_AgentAccountHstDataTable = CType(MyBase.Clone,v_AgentAccountHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_AgentAccountHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCloseDate = MyBase.Columns("CloseDate")
            Me.columnqTranID = MyBase.Columns("qTranID")
        End Sub

        Private Sub InitClass()
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCloseDate, Me.columnqTranID}, true))
            Me.columnCloseDate.AllowDBNull = false
            Me.columnqTranID.AllowDBNull = false
            Me.columnqTranID.MaxLength = 19
        End Sub

        Public Function Newv_AgentAccountHstRow() As v_AgentAccountHstRow
            Return CType(Me.NewRow,v_AgentAccountHstRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_AgentAccountHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_AgentAccountHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "v_AgentAccountHstDataTable")
        End Function
    End Class

    Partial Public Class v_AgentAccountHstRow
        Inherits Global.System.Data.DataRow

        Private tablev_AgentAccountHst As v_AgentAccountHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_AgentAccountHst = CType(Me.Table,v_AgentAccountHstDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_AgentOverrideHistoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AgentOverrideHistoryRow)

        Private columnCloseDate As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnqSubAgentCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "v_AgentOverrideHistory"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_AgentOverrideHistoryRow
            Get
                Return CType(Me.Rows(index),v_AgentOverrideHistoryRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_AgentOverrideHistoryDataTable = CType(MyBase.Clone,v_AgentOverrideHistoryDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_AgentOverrideHistoryDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCloseDate = MyBase.Columns("CloseDate")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqSubAgentCode = MyBase.Columns("qSubAgentCode")
        End Sub

        Private Sub InitClass()
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqSubAgentCode = New Global.System.Data.DataColumn("qSubAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSubAgentCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCloseDate, Me.columnqAgentCode, Me.columnqSubAgentCode}, true))
            Me.columnCloseDate.AllowDBNull = false
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqSubAgentCode.AllowDBNull = false
            Me.columnqSubAgentCode.MaxLength = 15
        End Sub

        Public Function Newv_AgentOverrideHistoryRow() As v_AgentOverrideHistoryRow
            Return CType(Me.NewRow,v_AgentOverrideHistoryRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_AgentOverrideHistoryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_AgentOverrideHistoryRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "v_AgentOverrideHistoryDataTable")
        End Function
    End Class

    Partial Public Class v_AgentOverrideHistoryRow
        Inherits Global.System.Data.DataRow

        Private tablev_AgentOverrideHistory As v_AgentOverrideHistoryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_AgentOverrideHistory = CType(Me.Table,v_AgentOverrideHistoryDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_AgentTrailerHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AgentTrailerHstRow)

        Private columnCloseDate As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnqFundCode As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "v_AgentTrailerHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_AgentTrailerHstRow
            Get
                Return CType(Me.Rows(index),v_AgentTrailerHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_AgentTrailerHstDataTable = CType(MyBase.Clone,v_AgentTrailerHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_AgentTrailerHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCloseDate = MyBase.Columns("CloseDate")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
        End Sub

        Private Sub InitClass()
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCloseDate, Me.columnqAgentCode, Me.columnqAccountCode, Me.columnqFundCode}, true))
            Me.columnCloseDate.AllowDBNull = false
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
        End Sub

        Public Function Newv_AgentTrailerHstRow() As v_AgentTrailerHstRow
            Return CType(Me.NewRow,v_AgentTrailerHstRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_AgentTrailerHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_AgentTrailerHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "v_AgentTrailerHstDataTable")
        End Function
    End Class

    Partial Public Class v_AgentTrailerHstRow
        Inherits Global.System.Data.DataRow

        Private tablev_AgentTrailerHst As v_AgentTrailerHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_AgentTrailerHst = CType(Me.Table,v_AgentTrailerHstDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentGroupSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentGroupSdfRow)

        Private columnqAgentGrpCode As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentGroupSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentGroupSdfRow
            Get
                Return CType(Me.Rows(index),AgentGroupSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentGroupSdfDataTable = CType(MyBase.Clone,AgentGroupSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentGroupSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentGrpCode = MyBase.Columns("qAgentGrpCode")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentGrpCode = New Global.System.Data.DataColumn("qAgentGrpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentGrpCode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentGrpCode}, true))
            Me.columnqAgentGrpCode.AllowDBNull = false
            Me.columnqAgentGrpCode.Unique = true
            Me.columnqAgentGrpCode.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentGroupSdfRow() As AgentGroupSdfRow
            Return CType(Me.NewRow,AgentGroupSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentGroupSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentGroupSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentGroupSdfDataTable")
        End Function
    End Class

    Partial Public Class AgentGroupSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentGroupSdf As AgentGroupSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentGroupSdf = CType(Me.Table,AgentGroupSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentFundTrailerSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentFundTrailerSdfRow)

        Private columnqAgentGrpCode As Global.System.Data.DataColumn

        Private columnqFundCode As Global.System.Data.DataColumn

        Private columnTrailerRate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentFundTrailerSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentFundTrailerSdfRow
            Get
                Return CType(Me.Rows(index),AgentFundTrailerSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentFundTrailerSdfDataTable = CType(MyBase.Clone,AgentFundTrailerSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentFundTrailerSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentGrpCode = MyBase.Columns("qAgentGrpCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnTrailerRate = MyBase.Columns("TrailerRate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentGrpCode = New Global.System.Data.DataColumn("qAgentGrpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentGrpCode)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnTrailerRate = New Global.System.Data.DataColumn("TrailerRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailerRate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentGrpCode, Me.columnqFundCode}, true))
            Me.columnqAgentGrpCode.AllowDBNull = false
            Me.columnqAgentGrpCode.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnTrailerRate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentFundTrailerSdfRow() As AgentFundTrailerSdfRow
            Return CType(Me.NewRow,AgentFundTrailerSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentFundTrailerSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentFundTrailerSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentFundTrailerSdfDataTable")
        End Function
    End Class

    Partial Public Class AgentFundTrailerSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentFundTrailerSdf As AgentFundTrailerSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentFundTrailerSdf = CType(Me.Table,AgentFundTrailerSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentGroupAssignSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentGroupAssignSdfRow)

        Private columnqAgentGrpCode As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentGroupAssignSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentGroupAssignSdfRow
            Get
                Return CType(Me.Rows(index),AgentGroupAssignSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentGroupAssignSdfDataTable = CType(MyBase.Clone,AgentGroupAssignSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentGroupAssignSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAgentGrpCode = MyBase.Columns("qAgentGrpCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAgentGrpCode = New Global.System.Data.DataColumn("qAgentGrpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentGrpCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAgentGrpCode, Me.columnqAgentCode}, true))
            Me.columnqAgentGrpCode.AllowDBNull = false
            Me.columnqAgentGrpCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewAgentGroupAssignSdfRow() As AgentGroupAssignSdfRow
            Return CType(Me.NewRow,AgentGroupAssignSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentGroupAssignSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentGroupAssignSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentGroupAssignSdfDataTable")
        End Function
    End Class

    Partial Public Class AgentGroupAssignSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAgentGroupAssignSdf As AgentGroupAssignSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentGroupAssignSdf = CType(Me.Table,AgentGroupAssignSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TrailerCommSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrailerCommSdfRow)

        Private columnqFundComCategory As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnRank As Global.System.Data.DataColumn

        Private columnEffectiveDate As Global.System.Data.DataColumn

        Private columnTrailerRate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TrailerCommSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As TrailerCommSdfRow
            Get
                Return CType(Me.Rows(index),TrailerCommSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TrailerCommSdfDataTable = CType(MyBase.Clone,TrailerCommSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TrailerCommSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundComCategory = MyBase.Columns("qFundComCategory")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnRank = MyBase.Columns("Rank")
            Me.columnEffectiveDate = MyBase.Columns("EffectiveDate")
            Me.columnTrailerRate = MyBase.Columns("TrailerRate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundComCategory = New Global.System.Data.DataColumn("qFundComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundComCategory)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnRank = New Global.System.Data.DataColumn("Rank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRank)
            Me.columnEffectiveDate = New Global.System.Data.DataColumn("EffectiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEffectiveDate)
            Me.columnTrailerRate = New Global.System.Data.DataColumn("TrailerRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrailerRate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundComCategory, Me.columnqAgentComCategory, Me.columnRank, Me.columnEffectiveDate}, true))
            Me.columnqFundComCategory.AllowDBNull = false
            Me.columnqFundComCategory.MaxLength = 15
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnRank.AllowDBNull = false
            Me.columnRank.MaxLength = 10
            Me.columnEffectiveDate.AllowDBNull = false
            Me.columnTrailerRate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewTrailerCommSdfRow() As TrailerCommSdfRow
            Return CType(Me.NewRow,TrailerCommSdfRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TrailerCommSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TrailerCommSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "TrailerCommSdfDataTable")
        End Function
    End Class

    Partial Public Class TrailerCommSdfRow
        Inherits Global.System.Data.DataRow

        Private tableTrailerCommSdf As TrailerCommSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTrailerCommSdf = CType(Me.Table,TrailerCommSdfDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spGetAgentAccountCommSumDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGetAgentAccountCommSumRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "spGetAgentAccountCommSum"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As spGetAgentAccountCommSumRow
            Get
                Return CType(Me.Rows(index),spGetAgentAccountCommSumRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spGetAgentAccountCommSumDataTable = CType(MyBase.Clone,spGetAgentAccountCommSumDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spGetAgentAccountCommSumDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewspGetAgentAccountCommSumRow() As spGetAgentAccountCommSumRow
            Return CType(Me.NewRow,spGetAgentAccountCommSumRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGetAgentAccountCommSumRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGetAgentAccountCommSumRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "spGetAgentAccountCommSumDataTable")
        End Function
    End Class

    Partial Public Class spGetAgentAccountCommSumRow
        Inherits Global.System.Data.DataRow

        Private tablespGetAgentAccountCommSum As spGetAgentAccountCommSumDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGetAgentAccountCommSum = CType(Me.Table,spGetAgentAccountCommSumDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spGetAgentAccountCommDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGetAgentAccountCommDetailsRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "spGetAgentAccountCommDetails"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As spGetAgentAccountCommDetailsRow
            Get
                Return CType(Me.Rows(index),spGetAgentAccountCommDetailsRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spGetAgentAccountCommDetailsDataTable = CType(MyBase.Clone,spGetAgentAccountCommDetailsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spGetAgentAccountCommDetailsDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewspGetAgentAccountCommDetailsRow() As spGetAgentAccountCommDetailsRow
            Return CType(Me.NewRow,spGetAgentAccountCommDetailsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGetAgentAccountCommDetailsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGetAgentAccountCommDetailsRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "spGetAgentAccountCommDetailsDataTable")
        End Function
    End Class

    Partial Public Class spGetAgentAccountCommDetailsRow
        Inherits Global.System.Data.DataRow

        Private tablespGetAgentAccountCommDetails As spGetAgentAccountCommDetailsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGetAgentAccountCommDetails = CType(Me.Table,spGetAgentAccountCommDetailsDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spGetAgentListingDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGetAgentListingRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "spGetAgentListing"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As spGetAgentListingRow
            Get
                Return CType(Me.Rows(index),spGetAgentListingRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spGetAgentListingDataTable = CType(MyBase.Clone,spGetAgentListingDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spGetAgentListingDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewspGetAgentListingRow() As spGetAgentListingRow
            Return CType(Me.NewRow,spGetAgentListingRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGetAgentListingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGetAgentListingRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "spGetAgentListingDataTable")
        End Function
    End Class

    Partial Public Class spGetAgentListingRow
        Inherits Global.System.Data.DataRow

        Private tablespGetAgentListing As spGetAgentListingDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespGetAgentListing = CType(Me.Table,spGetAgentListingDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MasterAgentHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of MasterAgentHstRow)

        Private columnHistDate As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnqSubAgentCode As Global.System.Data.DataColumn

        Private columnMstRank As Global.System.Data.DataColumn

        Private columnSubRank As Global.System.Data.DataColumn

        Private columnqAgentComCategory As Global.System.Data.DataColumn

        Private columnOverrideRate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MasterAgentHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As MasterAgentHstRow
            Get
                Return CType(Me.Rows(index),MasterAgentHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MasterAgentHstDataTable = CType(MyBase.Clone,MasterAgentHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MasterAgentHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnHistDate = MyBase.Columns("HistDate")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqSubAgentCode = MyBase.Columns("qSubAgentCode")
            Me.columnMstRank = MyBase.Columns("MstRank")
            Me.columnSubRank = MyBase.Columns("SubRank")
            Me.columnqAgentComCategory = MyBase.Columns("qAgentComCategory")
            Me.columnOverrideRate = MyBase.Columns("OverrideRate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnHistDate = New Global.System.Data.DataColumn("HistDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHistDate)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqSubAgentCode = New Global.System.Data.DataColumn("qSubAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSubAgentCode)
            Me.columnMstRank = New Global.System.Data.DataColumn("MstRank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMstRank)
            Me.columnSubRank = New Global.System.Data.DataColumn("SubRank", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubRank)
            Me.columnqAgentComCategory = New Global.System.Data.DataColumn("qAgentComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentComCategory)
            Me.columnOverrideRate = New Global.System.Data.DataColumn("OverrideRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverrideRate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHistDate, Me.columnqAgentCode, Me.columnqSubAgentCode}, true))
            Me.columnHistDate.AllowDBNull = false
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqSubAgentCode.AllowDBNull = false
            Me.columnqSubAgentCode.MaxLength = 15
            Me.columnMstRank.AllowDBNull = false
            Me.columnSubRank.AllowDBNull = false
            Me.columnqAgentComCategory.AllowDBNull = false
            Me.columnqAgentComCategory.MaxLength = 15
            Me.columnOverrideRate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Public Function NewMasterAgentHstRow() As MasterAgentHstRow
            Return CType(Me.NewRow,MasterAgentHstRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MasterAgentHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MasterAgentHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "MasterAgentHstDataTable")
        End Function
    End Class

    Partial Public Class MasterAgentHstRow
        Inherits Global.System.Data.DataRow

        Private tableMasterAgentHst As MasterAgentHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMasterAgentHst = CType(Me.Table,MasterAgentHstDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentPaymentTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentPaymentTrnRow)

        Private columnqPaymentID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AgentPaymentTrn"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentPaymentTrnRow
            Get
                Return CType(Me.Rows(index),AgentPaymentTrnRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AgentPaymentTrnDataTable = CType(MyBase.Clone,AgentPaymentTrnDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AgentPaymentTrnDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqPaymentID = MyBase.Columns("qPaymentID")
        End Sub

        Private Sub InitClass()
            Me.columnqPaymentID = New Global.System.Data.DataColumn("qPaymentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPaymentID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqPaymentID}, true))
            Me.columnqPaymentID.AutoIncrement = true
            Me.columnqPaymentID.AutoIncrementSeed = -1
            Me.columnqPaymentID.AutoIncrementStep = -1
            Me.columnqPaymentID.AllowDBNull = false
            Me.columnqPaymentID.ReadOnly = true
            Me.columnqPaymentID.Unique = true
        End Sub

        Public Function NewAgentPaymentTrnRow() As AgentPaymentTrnRow
            Return CType(Me.NewRow,AgentPaymentTrnRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentPaymentTrnRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentPaymentTrnRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "AgentPaymentTrnDataTable")
        End Function
    End Class

    Partial Public Class AgentPaymentTrnRow
        Inherits Global.System.Data.DataRow

        Private tableAgentPaymentTrn As AgentPaymentTrnDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAgentPaymentTrn = CType(Me.Table,AgentPaymentTrnDataTable)
        End Sub
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spBulkCreateCommChartDataTable
        Inherits Global.System.Data.TypedTableBase(Of spBulkCreateCommChartRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "spBulkCreateCommChart"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As spBulkCreateCommChartRow
            Get
                Return CType(Me.Rows(index),spBulkCreateCommChartRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As spBulkCreateCommChartDataTable = CType(MyBase.Clone,spBulkCreateCommChartDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New spBulkCreateCommChartDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewspBulkCreateCommChartRow() As spBulkCreateCommChartRow
            Return CType(Me.NewRow,spBulkCreateCommChartRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spBulkCreateCommChartRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spBulkCreateCommChartRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAgent.GetTypedTableSchema(xs, "spBulkCreateCommChartDataTable")
        End Function
    End Class

    Partial Public Class spBulkCreateCommChartRow
        Inherits Global.System.Data.DataRow

        Private tablespBulkCreateCommChart As spBulkCreateCommChartDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespBulkCreateCommChart = CType(Me.Table,spBulkCreateCommChartDataTable)
        End Sub
    End Class

End Class
