Option Strict Off
Option Explicit On

'Written for this port, not by the DataSet designer: the members of dsAccount that no existing piece
'(dsAccount.vb, dsAccount.Designer.vb, the other dsAccount.*.Designer.vb) holds and that the code or those pieces use.
Partial Public Class dsAccount
    Inherits Global.System.Data.DataSet

    Private tableFundSdfAltFundCode As FundSdfAltFundCodeDataTable

    Private tableClientView As ClientViewDataTable

    Private tableAccountCATSdf As AccountCATSdfDataTable

    Private tableClientType As ClientTypeDataTable

    Private tableFundStructureSdf As FundStructureSdfDataTable

    Private tableFundTypeSdf As FundTypeSdfDataTable

    Private tableTrailerComTypeSdf As TrailerComTypeSdfDataTable

    Private tableClientSdf As ClientSdfDataTable

    Private tablev_AccountbyFundHstbyHistoryDate As v_AccountbyFundHstbyHistoryDateDataTable

    Private tableSwitchGroupSdf As SwitchGroupSdfDataTable

    Private tableBankAccountSdf As BankAccountSdfDataTable

    Private tableAccountBeneficialSdf As AccountBeneficialSdfDataTable

    Private tablesp_AccountbyFundProcess As sp_AccountbyFundProcessDataTable

    Private tablev_AccountClient As v_AccountClientDataTable

    Private tableFundClassSdf As FundClassSdfDataTable

    Private tablesp_UpdateAccountDormantStatus As sp_UpdateAccountDormantStatusDataTable

    Private tableFundComCategorySdf As FundComCategorySdfDataTable

    Private tablesp_EOMAccountbyFundProcess As sp_EOMAccountbyFundProcessDataTable

    Private tableAccountByFundHst As AccountByFundHstDataTable

    Private tableFundGrpSdf As FundGrpSdfDataTable

    Private tableFundGrpAssignSdf As FundGrpAssignSdfDataTable

    Private tableFundSdf As FundSdfDataTable

    Private tableAccountSdf_Attachments As AccountSdf_AttachmentsDataTable

    Private tableAccountSdf As AccountSdfDataTable

    Private tableAccountSdfHst As AccountSdfHstDataTable

    Private relationFK_ClientSdf_ClientType As Global.System.Data.DataRelation

    Private relationFK_AccountSdf_BankAccountSdf_BA11 As Global.System.Data.DataRelation

    Private relationFK_AccountByFundHst_FundSdf As Global.System.Data.DataRelation

    Private relationFK_FundSdf_FundComCategorySdf1 As Global.System.Data.DataRelation

    Private relationFK_AccountSdf1_ClientSdf As Global.System.Data.DataRelation

    Private relationFK_AccountSdf1_ClientSdf1 As Global.System.Data.DataRelation

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    'The schema that every typed table of this DataSet gives WCF (the body each generated GetTypedTableSchema repeats).
    Friend Shared Function GetTypedTableSchemaOf(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsAccount(), tableTypeName)
    End Function

    Partial Public Class FundSdfAltFundCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundSdfAltFundCodeRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "FundSdfAltFundCode"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property AltFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltFundCode
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundSdfAltFundCodeRow
            Get
                Return CType(Me.Rows(index),FundSdfAltFundCodeRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundSdfAltFundCodeDataTable = CType(MyBase.Clone,FundSdfAltFundCodeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundSdfAltFundCodeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAltFundCode = MyBase.Columns("AltFundCode")
        End Sub

        Private Sub InitClass()
            Me.columnAltFundCode = New Global.System.Data.DataColumn("AltFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltFundCode)
            Me.columnAltFundCode.AllowDBNull = false
            Me.columnAltFundCode.MaxLength = 15
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundSdfAltFundCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundSdfAltFundCodeRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundSdfAltFundCodeDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ClientViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientViewRow)

        Private columnServiceID As Global.System.Data.DataColumn

        Private columnServiceDate As Global.System.Data.DataColumn

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnCaller As Global.System.Data.DataColumn

        Private columnType As Global.System.Data.DataColumn

        Private columnActionRequired As Global.System.Data.DataColumn

        Private columnRemarks As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ClientView"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property ServiceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceID
            End Get
        End Property

        Public ReadOnly Property ServiceDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceDate
            End Get
        End Property

        Public ReadOnly Property qAccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAccountCode
            End Get
        End Property

        Public ReadOnly Property CallerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaller
            End Get
        End Property

        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property

        Public ReadOnly Property ActionRequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionRequired
            End Get
        End Property

        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientViewRow
            Get
                Return CType(Me.Rows(index),ClientViewRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientViewDataTable = CType(MyBase.Clone,ClientViewDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientViewDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnServiceID = MyBase.Columns("ServiceID")
            Me.columnServiceDate = MyBase.Columns("ServiceDate")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnCaller = MyBase.Columns("Caller")
            Me.columnType = MyBase.Columns("Type")
            Me.columnActionRequired = MyBase.Columns("ActionRequired")
            Me.columnRemarks = MyBase.Columns("Remarks")
        End Sub

        Private Sub InitClass()
            Me.columnServiceID = New Global.System.Data.DataColumn("ServiceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceID)
            Me.columnServiceDate = New Global.System.Data.DataColumn("ServiceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceDate)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnCaller = New Global.System.Data.DataColumn("Caller", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaller)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnActionRequired = New Global.System.Data.DataColumn("ActionRequired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionRequired)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnServiceID}, true))
            Me.columnServiceID.AutoIncrement = true
            Me.columnServiceID.AutoIncrementSeed = -1
            Me.columnServiceID.AutoIncrementStep = -1
            Me.columnServiceID.ReadOnly = true
            Me.columnServiceID.AllowDBNull = false
            Me.columnServiceID.Unique = true
            Me.columnServiceDate.AllowDBNull = false
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnCaller.AllowDBNull = false
            Me.columnCaller.MaxLength = 100
            Me.columnType.AllowDBNull = false
            Me.columnType.MaxLength = 50
            Me.columnActionRequired.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientViewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientViewRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "ClientViewDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountCATSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountCATSdfRow)

        Private columnAccountCAT As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnCorporate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnDistWTHTaxFlag As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccountCATSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property AccountCATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountCAT
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        Public ReadOnly Property CorporateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorporate
            End Get
        End Property

        Public ReadOnly Property LastKeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInBy
            End Get
        End Property

        Public ReadOnly Property LastKeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInDate
            End Get
        End Property

        Public ReadOnly Property DistWTHTaxFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistWTHTaxFlag
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountCATSdfRow
            Get
                Return CType(Me.Rows(index),AccountCATSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountCATSdfDataTable = CType(MyBase.Clone,AccountCATSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountCATSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAccountCAT = MyBase.Columns("AccountCAT")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCorporate = MyBase.Columns("Corporate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnDistWTHTaxFlag = MyBase.Columns("DistWTHTaxFlag")
        End Sub

        Private Sub InitClass()
            Me.columnAccountCAT = New Global.System.Data.DataColumn("AccountCAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountCAT)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCorporate = New Global.System.Data.DataColumn("Corporate", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorporate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnDistWTHTaxFlag = New Global.System.Data.DataColumn("DistWTHTaxFlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistWTHTaxFlag)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAccountCAT}, true))
            Me.columnAccountCAT.AllowDBNull = false
            Me.columnAccountCAT.Unique = true
            Me.columnAccountCAT.MaxLength = 8
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnCorporate.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnDistWTHTaxFlag.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountCATSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountCATSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "AccountCATSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ClientTypeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientTypeRow)

        Private columnqClientType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ClientType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qClientTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqClientType
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientTypeRow
            Get
                Return CType(Me.Rows(index),ClientTypeRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientTypeDataTable = CType(MyBase.Clone,ClientTypeDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientTypeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqClientType = MyBase.Columns("qClientType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqClientType = New Global.System.Data.DataColumn("qClientType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqClientType}, true))
            Me.columnqClientType.AllowDBNull = false
            Me.columnqClientType.Unique = true
            Me.columnqClientType.MaxLength = 4
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientTypeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientTypeRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "ClientTypeDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundStructureSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundStructureSdfRow)

        Private columnqFundStructure As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundStructureSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundStructureSdfRow
            Get
                Return CType(Me.Rows(index),FundStructureSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundStructureSdfDataTable = CType(MyBase.Clone,FundStructureSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundStructureSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundStructure = MyBase.Columns("qFundStructure")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundStructure = New Global.System.Data.DataColumn("qFundStructure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundStructure)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundStructure}, true))
            Me.columnqFundStructure.AllowDBNull = false
            Me.columnqFundStructure.Unique = true
            Me.columnqFundStructure.MaxLength = 1
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundStructureSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundStructureSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundStructureSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundTypeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundTypeSdfRow)

        Private columnqFundType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundTypeSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundTypeSdfRow
            Get
                Return CType(Me.Rows(index),FundTypeSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundTypeSdfDataTable = CType(MyBase.Clone,FundTypeSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundTypeSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundType = MyBase.Columns("qFundType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundType = New Global.System.Data.DataColumn("qFundType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundType}, true))
            Me.columnqFundType.AllowDBNull = false
            Me.columnqFundType.Unique = true
            Me.columnqFundType.MaxLength = 1
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundTypeSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundTypeSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundTypeSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TrailerComTypeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of TrailerComTypeSdfRow)

        Private columnqTrailerComType As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TrailerComTypeSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As TrailerComTypeSdfRow
            Get
                Return CType(Me.Rows(index),TrailerComTypeSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TrailerComTypeSdfDataTable = CType(MyBase.Clone,TrailerComTypeSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TrailerComTypeSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqTrailerComType = MyBase.Columns("qTrailerComType")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqTrailerComType = New Global.System.Data.DataColumn("qTrailerComType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTrailerComType)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqTrailerComType}, true))
            Me.columnqTrailerComType.AllowDBNull = false
            Me.columnqTrailerComType.Unique = true
            Me.columnqTrailerComType.MaxLength = 5
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TrailerComTypeSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TrailerComTypeSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "TrailerComTypeSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ClientSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClientSdfRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "ClientSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qClientCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqClientCode
            End Get
        End Property

        Public ReadOnly Property qClientTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqClientType
            End Get
        End Property

        Public ReadOnly Property SurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSurname
            End Get
        End Property

        Public ReadOnly Property FirstnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstname
            End Get
        End Property

        Public ReadOnly Property TContactPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTContactPerson
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
    End Class

    Partial Public Class v_AccountbyFundHstbyHistoryDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AccountbyFundHstbyHistoryDateRow)

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_AccountbyFundHstbyHistoryDateDataTable = CType(MyBase.Clone,v_AccountbyFundHstbyHistoryDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_AccountbyFundHstbyHistoryDateDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnAccountCode = MyBase.Columns("AccountCode")
            Me.columnAgentCode = MyBase.Columns("AgentCode")
            Me.columnFundCode = MyBase.Columns("FundCode")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnCloseDate = MyBase.Columns("CloseDate")
        End Sub

        Private Sub InitClass()
            Me.columnAccountCode = New Global.System.Data.DataColumn("AccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountCode)
            Me.columnAgentCode = New Global.System.Data.DataColumn("AgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentCode)
            Me.columnFundCode = New Global.System.Data.DataColumn("FundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFundCode)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnAccountCode.MaxLength = 15
            Me.columnAgentCode.MaxLength = 15
            Me.columnFundCode.MaxLength = 15
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_AccountbyFundHstbyHistoryDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_AccountbyFundHstbyHistoryDateRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "v_AccountbyFundHstbyHistoryDateDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SwitchGroupSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of SwitchGroupSdfRow)

        Private columnqSwitchGroup As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SwitchGroupSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As SwitchGroupSdfRow
            Get
                Return CType(Me.Rows(index),SwitchGroupSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SwitchGroupSdfDataTable = CType(MyBase.Clone,SwitchGroupSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SwitchGroupSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqSwitchGroup = MyBase.Columns("qSwitchGroup")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqSwitchGroup = New Global.System.Data.DataColumn("qSwitchGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSwitchGroup)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqSwitchGroup}, true))
            Me.columnqSwitchGroup.AllowDBNull = false
            Me.columnqSwitchGroup.Unique = true
            Me.columnqSwitchGroup.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SwitchGroupSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SwitchGroupSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "SwitchGroupSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BankAccountSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of BankAccountSdfRow)

        Private columnqBankAccount As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankAccountName As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "BankAccountSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qBankAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqBankAccount
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As BankAccountSdfRow
            Get
                Return CType(Me.Rows(index),BankAccountSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BankAccountSdfDataTable = CType(MyBase.Clone,BankAccountSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BankAccountSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqBankAccount = MyBase.Columns("qBankAccount")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankAccountName = MyBase.Columns("BankAccountName")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqBankAccount = New Global.System.Data.DataColumn("qBankAccount", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqBankAccount)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankAccountName = New Global.System.Data.DataColumn("BankAccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountName)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqBankAccount}, true))
            Me.columnqBankAccount.AllowDBNull = false
            Me.columnqBankAccount.Unique = true
            Me.columnqBankAccount.MaxLength = 20
            Me.columnBankName.AllowDBNull = false
            Me.columnBankName.MaxLength = 150
            Me.columnBankAccountName.AllowDBNull = false
            Me.columnBankAccountName.MaxLength = 200
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BankAccountSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BankAccountSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "BankAccountSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountBeneficialSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountBeneficialSdfRow)

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnqClientCode As Global.System.Data.DataColumn

        Private columnBeneficialFlag As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccountBeneficialSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountBeneficialSdfRow
            Get
                Return CType(Me.Rows(index),AccountBeneficialSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountBeneficialSdfDataTable = CType(MyBase.Clone,AccountBeneficialSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountBeneficialSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqClientCode = MyBase.Columns("qClientCode")
            Me.columnBeneficialFlag = MyBase.Columns("BeneficialFlag")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqClientCode = New Global.System.Data.DataColumn("qClientCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqClientCode)
            Me.columnBeneficialFlag = New Global.System.Data.DataColumn("BeneficialFlag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBeneficialFlag)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAccountCode, Me.columnqClientCode}, true))
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqClientCode.AllowDBNull = false
            Me.columnqClientCode.MaxLength = 15
            Me.columnBeneficialFlag.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountBeneficialSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountBeneficialSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "AccountBeneficialSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_AccountbyFundProcessDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_AccountbyFundProcessRow)

        Private columnqFundCode As Global.System.Data.DataColumn

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnTotalUnit As Global.System.Data.DataColumn

        Private columnTotalCost As Global.System.Data.DataColumn

        Private columnTotalValue As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_AccountbyFundProcess"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property TotalUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalUnit
            End Get
        End Property

        Public ReadOnly Property TotalValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalValue
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_AccountbyFundProcessRow
            Get
                Return CType(Me.Rows(index),sp_AccountbyFundProcessRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_AccountbyFundProcessDataTable = CType(MyBase.Clone,sp_AccountbyFundProcessDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_AccountbyFundProcessDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnTotalUnit = MyBase.Columns("TotalUnit")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnTotalValue = MyBase.Columns("TotalValue")
        End Sub

        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnTotalUnit = New Global.System.Data.DataColumn("TotalUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalUnit)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnTotalValue = New Global.System.Data.DataColumn("TotalValue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalValue)
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnTotalUnit.AllowDBNull = false
            Me.columnTotalCost.AllowDBNull = false
            Me.columnTotalValue.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_AccountbyFundProcessRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_AccountbyFundProcessRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "sp_AccountbyFundProcessDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_AccountClientDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_AccountClientRow)

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnBankAccountNo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "v_AccountClient"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property BankAccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAccountNo
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_AccountClientRow
            Get
                Return CType(Me.Rows(index),v_AccountClientRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_AccountClientDataTable = CType(MyBase.Clone,v_AccountClientDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_AccountClientDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
        End Sub

        Private Sub InitClass()
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnqAccountCode.MaxLength = 15
            Me.columnBankAccountNo.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_AccountClientRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_AccountClientRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "v_AccountClientDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundClassSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundClassSdfRow)

        Private columnqFundClassCode As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundClassSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundClassSdfRow
            Get
                Return CType(Me.Rows(index),FundClassSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundClassSdfDataTable = CType(MyBase.Clone,FundClassSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundClassSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundClassCode = MyBase.Columns("qFundClassCode")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundClassCode = New Global.System.Data.DataColumn("qFundClassCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundClassCode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundClassCode}, true))
            Me.columnqFundClassCode.AllowDBNull = false
            Me.columnqFundClassCode.Unique = true
            Me.columnqFundClassCode.MaxLength = 5
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundClassSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundClassSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundClassSdfDataTable")
        End Function
    End Class

    Partial Public Class sp_UpdateAccountDormantStatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_UpdateAccountDormantStatusRow)

        Private columnqAccCode As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_UpdateAccountDormantStatus"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qAccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAccCode
            End Get
        End Property

        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_UpdateAccountDormantStatusRow
            Get
                Return CType(Me.Rows(index),sp_UpdateAccountDormantStatusRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_UpdateAccountDormantStatusDataTable = CType(MyBase.Clone,sp_UpdateAccountDormantStatusDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_UpdateAccountDormantStatusDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAccCode = MyBase.Columns("qAccCode")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub

        Private Sub InitClass()
            Me.columnqAccCode = New Global.System.Data.DataColumn("qAccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccCode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnqAccCode.AllowDBNull = false
            Me.columnqAccCode.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_UpdateAccountDormantStatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_UpdateAccountDormantStatusRow)
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundComCategorySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundComCategorySdfRow)

        Private columnqFundComCategory As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundComCategorySdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qFundComCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundComCategory
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundComCategorySdfRow
            Get
                Return CType(Me.Rows(index),FundComCategorySdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundComCategorySdfDataTable = CType(MyBase.Clone,FundComCategorySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundComCategorySdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundComCategory = MyBase.Columns("qFundComCategory")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundComCategory = New Global.System.Data.DataColumn("qFundComCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundComCategory)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundComCategory}, true))
            Me.columnqFundComCategory.AllowDBNull = false
            Me.columnqFundComCategory.Unique = true
            Me.columnqFundComCategory.MaxLength = 3
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundComCategorySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundComCategorySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundComCategorySdfDataTable")
        End Function
    End Class

    Partial Public Class sp_EOMAccountbyFundProcessDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_EOMAccountbyFundProcessRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_EOMAccountbyFundProcess"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_EOMAccountbyFundProcessRow
            Get
                Return CType(Me.Rows(index),sp_EOMAccountbyFundProcessRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_EOMAccountbyFundProcessDataTable = CType(MyBase.Clone,sp_EOMAccountbyFundProcessDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_EOMAccountbyFundProcessDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_EOMAccountbyFundProcessRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_EOMAccountbyFundProcessRow)
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountByFundHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountByFundHstRow)

        Private columnqFundCode As Global.System.Data.DataColumn

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnqMasterID As Global.System.Data.DataColumn

        Private columnCloseDate As Global.System.Data.DataColumn

        Private columnUnits As Global.System.Data.DataColumn

        Private columnCost As Global.System.Data.DataColumn

        Private columnValue As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "AccountByFundHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundCode
            End Get
        End Property

        Public ReadOnly Property qMasterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqMasterID
            End Get
        End Property

        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property

        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountByFundHstRow
            Get
                Return CType(Me.Rows(index),AccountByFundHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountByFundHstDataTable = CType(MyBase.Clone,AccountByFundHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountByFundHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqMasterID = MyBase.Columns("qMasterID")
            Me.columnCloseDate = MyBase.Columns("CloseDate")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnCost = MyBase.Columns("Cost")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqMasterID = New Global.System.Data.DataColumn("qMasterID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqMasterID)
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnCost = New Global.System.Data.DataColumn("Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCost)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundCode, Me.columnqAccountCode, Me.columnqAgentCode, Me.columnqMasterID}, true))
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqMasterID.AllowDBNull = false
            Me.columnqMasterID.MaxLength = 50
            Me.columnCloseDate.AllowDBNull = false
            Me.columnUnits.AllowDBNull = false
            Me.columnCost.AllowDBNull = false
            Me.columnValue.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountByFundHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountByFundHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "AccountByFundHstDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundGrpSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundGrpSdfRow)

        Private columnqFundGrpCode As Global.System.Data.DataColumn

        Private columnDescription As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundGrpSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundGrpSdfRow
            Get
                Return CType(Me.Rows(index),FundGrpSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundGrpSdfDataTable = CType(MyBase.Clone,FundGrpSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundGrpSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundGrpCode = MyBase.Columns("qFundGrpCode")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundGrpCode = New Global.System.Data.DataColumn("qFundGrpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundGrpCode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundGrpCode}, true))
            Me.columnqFundGrpCode.AllowDBNull = false
            Me.columnqFundGrpCode.Unique = true
            Me.columnqFundGrpCode.MaxLength = 15
            Me.columnDescription.AllowDBNull = false
            Me.columnDescription.MaxLength = 100
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundGrpSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundGrpSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundGrpSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundGrpAssignSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundGrpAssignSdfRow)

        Private columnqFundGrpCode As Global.System.Data.DataColumn

        Private columnqFundCode As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "FundGrpAssignSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundGrpAssignSdfRow
            Get
                Return CType(Me.Rows(index),FundGrpAssignSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundGrpAssignSdfDataTable = CType(MyBase.Clone,FundGrpAssignSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundGrpAssignSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundGrpCode = MyBase.Columns("qFundGrpCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub

        Private Sub InitClass()
            Me.columnqFundGrpCode = New Global.System.Data.DataColumn("qFundGrpCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundGrpCode)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundGrpCode, Me.columnqFundCode}, true))
            Me.columnqFundGrpCode.AllowDBNull = false
            Me.columnqFundGrpCode.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FundGrpAssignSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FundGrpAssignSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "FundGrpAssignSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FundSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of FundSdfRow)

        Private columnqFundCode As Global.System.Data.DataColumn

        Private columnFundName As Global.System.Data.DataColumn

        Private columnFundCurrency As Global.System.Data.DataColumn

        Private columnAltFundCode As Global.System.Data.DataColumn

        Private columnqCompanyID As Global.System.Data.DataColumn

        Private columnStartDate As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnMaxUnits As Global.System.Data.DataColumn

        Private columnqSwitchGroup As Global.System.Data.DataColumn

        Private columnSwitchFlag As Global.System.Data.DataColumn

        Private columnqFundComCategory As Global.System.Data.DataColumn

        Private columnPriceRounding As Global.System.Data.DataColumn

        Private columnUnitRounding As Global.System.Data.DataColumn

        Private columnFeederManager As Global.System.Data.DataColumn

        Private columnFeederCom As Global.System.Data.DataColumn

        Private columnFeederTrailerRate As Global.System.Data.DataColumn

        Private columnMngFeeRate As Global.System.Data.DataColumn

        Private columnRedeemMethod As Global.System.Data.DataColumn

        Private columnqFundClassCode As Global.System.Data.DataColumn

        Private columnqFundType As Global.System.Data.DataColumn

        Private columnqFundStructure As Global.System.Data.DataColumn

        Private columnFundUniverse As Global.System.Data.DataColumn

        Private columnIslamicFlag As Global.System.Data.DataColumn

        Private columnBenchmark As Global.System.Data.DataColumn

        Private columnFundTenure As Global.System.Data.DataColumn

        Private columnManager As Global.System.Data.DataColumn

        Private columnTrustee As Global.System.Data.DataColumn

        Private columnCustodian As Global.System.Data.DataColumn

        Private columnSubCustodian As Global.System.Data.DataColumn

        Private columnqBankAccountCode As Global.System.Data.DataColumn

        Private columnSettlementLag As Global.System.Data.DataColumn

        Private columnLaunchDate As Global.System.Data.DataColumn

        Private columnMinFundSize As Global.System.Data.DataColumn

        Private columnMinAccBalance As Global.System.Data.DataColumn

        Private columnMinInitInvAmt As Global.System.Data.DataColumn

        Private columnMinAddInvAmt As Global.System.Data.DataColumn

        Private columnInitialOfferPeriod As Global.System.Data.DataColumn

        Private columnEndofIOP As Global.System.Data.DataColumn

        Private columnMaturityDate As Global.System.Data.DataColumn

        Private columnFinancialYearEnd As Global.System.Data.DataColumn

        Private columnDistributionPolicy As Global.System.Data.DataColumn

        Private columnInvestmentPolicy As Global.System.Data.DataColumn

        Private columnTrailerFlag As Global.System.Data.DataColumn

        Private columnEPFApproved As Global.System.Data.DataColumn

        Private columnEPFSchemeFlag As Global.System.Data.DataColumn

        Private columnUpFrontCalcMethod As Global.System.Data.DataColumn

        Private columnFundClearBasis As Global.System.Data.DataColumn

        Private columnUpfrontInCost As Global.System.Data.DataColumn

        Private columnReInvWithCost As Global.System.Data.DataColumn

        Private columnFXSource As Global.System.Data.DataColumn

        Private columnMaxSettLagType As Global.System.Data.DataColumn

        Private columnMaxSettLag As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnPerfFeeRate As Global.System.Data.DataColumn

        Private columnHurdleRate As Global.System.Data.DataColumn

        Public Event FundSdfRowChanging As FundSdfRowChangeEventHandler

        Public Event FundSdfRowChanged As FundSdfRowChangeEventHandler

        Public Event FundSdfRowDeleting As FundSdfRowChangeEventHandler

        Public Event FundSdfRowDeleted As FundSdfRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "FundSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundCode
            End Get
        End Property

        Public ReadOnly Property qCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCompanyID
            End Get
        End Property

        Public ReadOnly Property qFundComCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundComCategory
            End Get
        End Property

        Public ReadOnly Property UpFrontCalcMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpFrontCalcMethod
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As FundSdfRow
            Get
                Return CType(Me.Rows(index),FundSdfRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FundSdfDataTable = CType(MyBase.Clone,FundSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FundSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnFundName = MyBase.Columns("FundName")
            Me.columnFundCurrency = MyBase.Columns("FundCurrency")
            Me.columnAltFundCode = MyBase.Columns("AltFundCode")
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnMaxUnits = MyBase.Columns("MaxUnits")
            Me.columnqSwitchGroup = MyBase.Columns("qSwitchGroup")
            Me.columnSwitchFlag = MyBase.Columns("SwitchFlag")
            Me.columnqFundComCategory = MyBase.Columns("qFundComCategory")
            Me.columnPriceRounding = MyBase.Columns("PriceRounding")
            Me.columnUnitRounding = MyBase.Columns("UnitRounding")
            Me.columnFeederManager = MyBase.Columns("FeederManager")
            Me.columnFeederCom = MyBase.Columns("FeederCom")
            Me.columnFeederTrailerRate = MyBase.Columns("FeederTrailerRate")
            Me.columnMngFeeRate = MyBase.Columns("MngFeeRate")
            Me.columnRedeemMethod = MyBase.Columns("RedeemMethod")
            Me.columnqFundClassCode = MyBase.Columns("qFundClassCode")
            Me.columnqFundType = MyBase.Columns("qFundType")
            Me.columnqFundStructure = MyBase.Columns("qFundStructure")
            Me.columnFundUniverse = MyBase.Columns("FundUniverse")
            Me.columnIslamicFlag = MyBase.Columns("IslamicFlag")
            Me.columnBenchmark = MyBase.Columns("Benchmark")
            Me.columnFundTenure = MyBase.Columns("FundTenure")
            Me.columnManager = MyBase.Columns("Manager")
            Me.columnTrustee = MyBase.Columns("Trustee")
            Me.columnCustodian = MyBase.Columns("Custodian")
            Me.columnSubCustodian = MyBase.Columns("SubCustodian")
            Me.columnqBankAccountCode = MyBase.Columns("qBankAccountCode")
            Me.columnSettlementLag = MyBase.Columns("SettlementLag")
            Me.columnLaunchDate = MyBase.Columns("LaunchDate")
            Me.columnMinFundSize = MyBase.Columns("MinFundSize")
            Me.columnMinAccBalance = MyBase.Columns("MinAccBalance")
            Me.columnMinInitInvAmt = MyBase.Columns("MinInitInvAmt")
            Me.columnMinAddInvAmt = MyBase.Columns("MinAddInvAmt")
            Me.columnInitialOfferPeriod = MyBase.Columns("InitialOfferPeriod")
            Me.columnEndofIOP = MyBase.Columns("EndofIOP")
            Me.columnMaturityDate = MyBase.Columns("MaturityDate")
            Me.columnFinancialYearEnd = MyBase.Columns("FinancialYearEnd")
            Me.columnDistributionPolicy = MyBase.Columns("DistributionPolicy")
            Me.columnInvestmentPolicy = MyBase.Columns("InvestmentPolicy")
            Me.columnTrailerFlag = MyBase.Columns("TrailerFlag")
            Me.columnEPFApproved = MyBase.Columns("EPFApproved")
            Me.columnEPFSchemeFlag = MyBase.Columns("EPFSchemeFlag")
            Me.columnUpFrontCalcMethod = MyBase.Columns("UpFrontCalcMethod")
            Me.columnFundClearBasis = MyBase.Columns("FundClearBasis")
            Me.columnUpfrontInCost = MyBase.Columns("UpfrontInCost")
            Me.columnReInvWithCost = MyBase.Columns("ReInvWithCost")
            Me.columnFXSource = MyBase.Columns("FXSource")
            Me.columnMaxSettLagType = MyBase.Columns("MaxSettLagType")
            Me.columnMaxSettLag = MyBase.Columns("MaxSettLag")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnPerfFeeRate = MyBase.Columns("PerfFeeRate")
            Me.columnHurdleRate = MyBase.Columns("HurdleRate")
        End Sub
    End Class

    Partial Public Class AccountSdf_AttachmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSdf_AttachmentsRow)

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountSdf_AttachmentsDataTable = CType(MyBase.Clone,AccountSdf_AttachmentsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountSdf_AttachmentsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnFileName = MyBase.Columns("FileName")
            Me.columnUploadType = MyBase.Columns("UploadType")
            Me.columnFileData = MyBase.Columns("FileData")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
        End Sub

        Private Sub InitClass()
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnFileName = New Global.System.Data.DataColumn("FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileName)
            Me.columnUploadType = New Global.System.Data.DataColumn("UploadType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadType)
            Me.columnFileData = New Global.System.Data.DataColumn("FileData", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileData)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAccountCode, Me.columnFileName}, true))
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnFileName.AllowDBNull = false
            Me.columnFileName.MaxLength = 255
            Me.columnUploadType.AllowDBNull = false
            Me.columnUploadType.MaxLength = 50
            Me.columnFileData.AllowDBNull = false
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccountSdf_AttachmentsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccountSdf_AttachmentsRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "AccountSdf_AttachmentsDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSdfRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "AccountSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qAccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAccountCode
            End Get
        End Property

        Public ReadOnly Property qClientCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqClientCode
            End Get
        End Property

        Public ReadOnly Property qClientAddressCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqClientAddressCode
            End Get
        End Property

        Public ReadOnly Property OriAccCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriAccCode
            End Get
        End Property

        Public ReadOnly Property BankAccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAccountNo
            End Get
        End Property

        Public ReadOnly Property DistBankAccNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistBankAccNo1
            End Get
        End Property

        Public ReadOnly Property qCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCompanyID
            End Get
        End Property

        Public ReadOnly Property InceptionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInceptionDate
            End Get
        End Property

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsAccount.GetTypedTableSchemaOf(xs, "AccountSdfDataTable")
        End Function
    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AccountSdfHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of AccountSdfHstRow)

        Private columnId As Global.System.Data.DataColumn

        Private columnActionDate As Global.System.Data.DataColumn

        Private columnqAccountCode As Global.System.Data.DataColumn

        Private columnqClientCode As Global.System.Data.DataColumn

        Private columnqAgentCode As Global.System.Data.DataColumn

        Private columnqClientAddressCode As Global.System.Data.DataColumn

        Private columnAccountCAT As Global.System.Data.DataColumn

        Private columnAccountName As Global.System.Data.DataColumn

        Private columnOriAccCode As Global.System.Data.DataColumn

        Private columnBankAccountNo As Global.System.Data.DataColumn

        Private columnBankAccountNo2 As Global.System.Data.DataColumn

        Private columnDistBankAccNo1 As Global.System.Data.DataColumn

        Private columnDistBankAccNo2 As Global.System.Data.DataColumn

        Private columnqCompanyID As Global.System.Data.DataColumn

        Private columnAccountRegDate As Global.System.Data.DataColumn

        Private columnInceptionDate As Global.System.Data.DataColumn

        Private columnIndividualInstitutionRank As Global.System.Data.DataColumn

        Private columnDistributionChannel As Global.System.Data.DataColumn

        Private columnRegularPaymentMode As Global.System.Data.DataColumn

        Private columnRegularPaymentDate As Global.System.Data.DataColumn

        Private columnRegularPaymentAmount As Global.System.Data.DataColumn

        Private columnRegularWDLDate As Global.System.Data.DataColumn

        Private columnRegularWDLAmt As Global.System.Data.DataColumn

        Private columnRegularWDL As Global.System.Data.DataColumn

        Private columnFrequency As Global.System.Data.DataColumn

        Private columnSignatoryMethod As Global.System.Data.DataColumn

        Private columnWholesaleFlag As Global.System.Data.DataColumn

        Private columnJointFlag As Global.System.Data.DataColumn

        Private columnStatus As Global.System.Data.DataColumn

        Private columnDormantAlert As Global.System.Data.DataColumn

        Private columnEPFInvestmentCode As Global.System.Data.DataColumn

        Private columnNetWorthMillion As Global.System.Data.DataColumn

        Private columnTimeHorizon As Global.System.Data.DataColumn

        Private columnRiskAppetite As Global.System.Data.DataColumn

        Private columnCashflow As Global.System.Data.DataColumn

        Private columnEPFFlag As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnLastApprovedBy As Global.System.Data.DataColumn

        Private columnLastApprovedDate As Global.System.Data.DataColumn

        Public Event AccountSdfHstRowChanging As AccountSdfHstRowChangeEventHandler

        Public Event AccountSdfHstRowChanged As AccountSdfHstRowChangeEventHandler

        Public Event AccountSdfHstRowDeleting As AccountSdfHstRowChangeEventHandler

        Public Event AccountSdfHstRowDeleted As AccountSdfHstRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "AccountSdfHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As AccountSdfHstRow
            Get
                Return CType(Me.Rows(index),AccountSdfHstRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccountSdfHstDataTable = CType(MyBase.Clone,AccountSdfHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccountSdfHstDataTable()
        End Function
    End Class

    Partial Public Class FundStructureSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class FundTypeSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class TrailerComTypeSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ClientSdfRow
        Inherits Global.System.Data.DataRow

        Private tableClientSdf As ClientSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClientSdf = CType(Me.Table,ClientSdfDataTable)
        End Sub

        Public Property Surname() As String
            Get
                Return CType(Me(Me.tableClientSdf.SurnameColumn),String)
            End Get
            Set
                Me(Me.tableClientSdf.SurnameColumn) = value
            End Set
        End Property

        Public Property Firstname() As String
            Get
                Return CType(Me(Me.tableClientSdf.FirstnameColumn),String)
            End Get
            Set
                Me(Me.tableClientSdf.FirstnameColumn) = value
            End Set
        End Property

        Public Property TContactPerson() As String
            Get
                Return CType(Me(Me.tableClientSdf.TContactPersonColumn),String)
            End Get
            Set
                Me(Me.tableClientSdf.TContactPersonColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class v_AccountbyFundHstbyHistoryDateRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class SwitchGroupSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class BankAccountSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class AccountBeneficialSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class sp_AccountbyFundProcessRow
        Inherits Global.System.Data.DataRow

        Private tablesp_AccountbyFundProcess As sp_AccountbyFundProcessDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_AccountbyFundProcess = CType(Me.Table,sp_AccountbyFundProcessDataTable)
        End Sub

        Public Property TotalUnit() As Decimal
            Get
                Return CType(Me(Me.tablesp_AccountbyFundProcess.TotalUnitColumn),Decimal)
            End Get
            Set
                Me(Me.tablesp_AccountbyFundProcess.TotalUnitColumn) = value
            End Set
        End Property

        Public Property TotalValue() As Decimal
            Get
                Return CType(Me(Me.tablesp_AccountbyFundProcess.TotalValueColumn),Decimal)
            End Get
            Set
                Me(Me.tablesp_AccountbyFundProcess.TotalValueColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class v_AccountClientRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class FundClassSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class sp_UpdateAccountDormantStatusRow
        Inherits Global.System.Data.DataRow

        Private tablesp_UpdateAccountDormantStatus As sp_UpdateAccountDormantStatusDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_UpdateAccountDormantStatus = CType(Me.Table,sp_UpdateAccountDormantStatusDataTable)
        End Sub

        Public Property qAccCode() As String
            Get
                Return CType(Me(Me.tablesp_UpdateAccountDormantStatus.qAccCodeColumn),String)
            End Get
            Set
                Me(Me.tablesp_UpdateAccountDormantStatus.qAccCodeColumn) = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return CType(Me(Me.tablesp_UpdateAccountDormantStatus.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tablesp_UpdateAccountDormantStatus.DescriptionColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class FundComCategorySdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class sp_EOMAccountbyFundProcessRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class AccountByFundHstRow
        Inherits Global.System.Data.DataRow

        Private tableAccountByFundHst As AccountByFundHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccountByFundHst = CType(Me.Table,AccountByFundHstDataTable)
        End Sub

        Public Property qMasterID() As String
            Get
                Return CType(Me(Me.tableAccountByFundHst.qMasterIDColumn),String)
            End Get
            Set
                Me(Me.tableAccountByFundHst.qMasterIDColumn) = value
            End Set
        End Property

        Public Property Units() As Decimal
            Get
                Return CType(Me(Me.tableAccountByFundHst.UnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccountByFundHst.UnitsColumn) = value
            End Set
        End Property

        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tableAccountByFundHst.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tableAccountByFundHst.ValueColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class FundGrpSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class FundGrpAssignSdfRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class FundSdfRow
        Inherits Global.System.Data.DataRow

        Private tableFundSdf As FundSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFundSdf = CType(Me.Table,FundSdfDataTable)
        End Sub

        Public Property qCompanyID() As String
            Get
                Return CType(Me(Me.tableFundSdf.qCompanyIDColumn),String)
            End Get
            Set
                Me(Me.tableFundSdf.qCompanyIDColumn) = value
            End Set
        End Property

        Public Property UpFrontCalcMethod() As Integer
            Get
                Return CType(Me(Me.tableFundSdf.UpFrontCalcMethodColumn),Integer)
            End Get
            Set
                Me(Me.tableFundSdf.UpFrontCalcMethodColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class AccountSdf_AttachmentsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class AccountSdfRow
        Inherits Global.System.Data.DataRow

        Private tableAccountSdf As AccountSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccountSdf = CType(Me.Table,AccountSdfDataTable)
        End Sub

        Public Property qClientCode() As String
            Get
                Return CType(Me(Me.tableAccountSdf.qClientCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccountSdf.qClientCodeColumn) = value
            End Set
        End Property

        Public Property OriAccCode() As String
            Get
                Return CType(Me(Me.tableAccountSdf.OriAccCodeColumn),String)
            End Get
            Set
                Me(Me.tableAccountSdf.OriAccCodeColumn) = value
            End Set
        End Property

        Public Property BankAccountNo() As String
            Get
                Return CType(Me(Me.tableAccountSdf.BankAccountNoColumn),String)
            End Get
            Set
                Me(Me.tableAccountSdf.BankAccountNoColumn) = value
            End Set
        End Property

        Public Property DistBankAccNo1() As String
            Get
                Return CType(Me(Me.tableAccountSdf.DistBankAccNo1Column),String)
            End Get
            Set
                Me(Me.tableAccountSdf.DistBankAccNo1Column) = value
            End Set
        End Property

        Public Property qCompanyID() As String
            Get
                Return CType(Me(Me.tableAccountSdf.qCompanyIDColumn),String)
            End Get
            Set
                Me(Me.tableAccountSdf.qCompanyIDColumn) = value
            End Set
        End Property

        Public Property InceptionDate() As Date
            Get
                Return CType(Me(Me.tableAccountSdf.InceptionDateColumn),Date)
            End Get
            Set
                Me(Me.tableAccountSdf.InceptionDateColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class AccountSdfHstRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Delegate Sub ClientSdfRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientSdfRowChangeEvent)

    Public Class ClientSdfRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ClientSdfRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ClientSdfRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ClientSdfRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub v_AccountbyFundHstbyHistoryDateRowChangeEventHandler(ByVal sender As Object, ByVal e As v_AccountbyFundHstbyHistoryDateRowChangeEvent)

    Public Class v_AccountbyFundHstbyHistoryDateRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As v_AccountbyFundHstbyHistoryDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As v_AccountbyFundHstbyHistoryDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As v_AccountbyFundHstbyHistoryDateRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub FundSdfRowChangeEventHandler(ByVal sender As Object, ByVal e As FundSdfRowChangeEvent)

    Public Class FundSdfRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FundSdfRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FundSdfRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FundSdfRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub AccountSdf_AttachmentsRowChangeEventHandler(ByVal sender As Object, ByVal e As AccountSdf_AttachmentsRowChangeEvent)

    Public Class AccountSdf_AttachmentsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccountSdf_AttachmentsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccountSdf_AttachmentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccountSdf_AttachmentsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub AccountSdfHstRowChangeEventHandler(ByVal sender As Object, ByVal e As AccountSdfHstRowChangeEvent)

    Public Class AccountSdfHstRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccountSdfHstRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccountSdfHstRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccountSdfHstRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub FundSdfAltFundCodeRowChangeEventHandler(ByVal sender As Object, ByVal e As FundSdfAltFundCodeRowChangeEvent)

    Public Class FundSdfAltFundCodeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FundSdfAltFundCodeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FundSdfAltFundCodeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As FundSdfAltFundCodeRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub AccountSdfRowChangeEventHandler(ByVal sender As Object, ByVal e As AccountSdfRowChangeEvent)

    Public Class AccountSdfRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccountSdfRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As AccountSdfRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AccountSdfRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
