Option Strict Off
Option Explicit On

'Typed DataSet dsCISecurity: written by hand in the pattern of the Visual Studio generated code, with only
'the tables and members that the code uses. Each table declares every column of its database object
'(database/UNITREG.sql), since Mono's DataTable drops undeclared columns when it reads a table sent over
'WCF; only the columns the code reads or writes by name have typed members.
Partial Public Class dsCISecurity
    Inherits Global.System.Data.DataSet

    Private tableaaAAAAuditLog As aaAAAAuditLogDataTable

    Private tableaaAAAEventLog As aaAAAEventLogDataTable

    Private tableaaAAARunningNoPrefSdf As aaAAARunningNoPrefSdfDataTable

    Private tableSysDate As SysDateDataTable

    Private table_Setting As _SettingDataTable

    Private table_SettingCategory As _SettingCategoryDataTable

    Private table_Users As _UsersDataTable

    Private table_UserAuthenticationLog As _UserAuthenticationLogDataTable

    Private tableUserRole As UserRoleDataTable

    Private tablev_UserRole As v_UserRoleDataTable

    Private tablePermission As PermissionDataTable

    Private tablev_RolePermission As v_RolePermissionDataTable

    Private tableRole As RoleDataTable

    Private tableRolePermission As RolePermissionDataTable

    Private tableRoleReportPermission As RoleReportPermissionDataTable

    Private table_UserRestrictedPassword As _UserRestrictedPasswordDataTable

    Private table_UserPasswordHst As _UserPasswordHstDataTable

    Private tablev_UserRolePermission As v_UserRolePermissionDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "dsCISecurity"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCISecurity.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableaaAAAAuditLog = New aaAAAAuditLogDataTable()
        MyBase.Tables.Add(Me.tableaaAAAAuditLog)
        Me.tableaaAAAEventLog = New aaAAAEventLogDataTable()
        MyBase.Tables.Add(Me.tableaaAAAEventLog)
        Me.tableaaAAARunningNoPrefSdf = New aaAAARunningNoPrefSdfDataTable()
        MyBase.Tables.Add(Me.tableaaAAARunningNoPrefSdf)
        Me.tableSysDate = New SysDateDataTable()
        MyBase.Tables.Add(Me.tableSysDate)
        Me.table_Setting = New _SettingDataTable()
        MyBase.Tables.Add(Me.table_Setting)
        Me.table_SettingCategory = New _SettingCategoryDataTable()
        MyBase.Tables.Add(Me.table_SettingCategory)
        Me.table_Users = New _UsersDataTable()
        MyBase.Tables.Add(Me.table_Users)
        Me.table_UserAuthenticationLog = New _UserAuthenticationLogDataTable()
        MyBase.Tables.Add(Me.table_UserAuthenticationLog)
        Me.tableUserRole = New UserRoleDataTable()
        MyBase.Tables.Add(Me.tableUserRole)
        Me.tablev_UserRole = New v_UserRoleDataTable()
        MyBase.Tables.Add(Me.tablev_UserRole)
        Me.tablePermission = New PermissionDataTable()
        MyBase.Tables.Add(Me.tablePermission)
        Me.tablev_RolePermission = New v_RolePermissionDataTable()
        MyBase.Tables.Add(Me.tablev_RolePermission)
        Me.tableRole = New RoleDataTable()
        MyBase.Tables.Add(Me.tableRole)
        Me.tableRolePermission = New RolePermissionDataTable()
        MyBase.Tables.Add(Me.tableRolePermission)
        Me.tableRoleReportPermission = New RoleReportPermissionDataTable()
        MyBase.Tables.Add(Me.tableRoleReportPermission)
        Me.table_UserRestrictedPassword = New _UserRestrictedPasswordDataTable()
        MyBase.Tables.Add(Me.table_UserRestrictedPassword)
        Me.table_UserPasswordHst = New _UserPasswordHstDataTable()
        MyBase.Tables.Add(Me.table_UserPasswordHst)
        Me.tablev_UserRolePermission = New v_UserRolePermissionDataTable()
        MyBase.Tables.Add(Me.tablev_UserRolePermission)
    End Sub

    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    'The body every table's GetTypedTableSchema has in generated code, written once for all tables.
    Friend Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsCISecurity(), tableTypeName)
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAAAuditLogDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAAAuditLogRow)

        Private columnActionDate As Global.System.Data.DataColumn

        Private columnActionType As Global.System.Data.DataColumn

        Private columnStatementQuery As Global.System.Data.DataColumn

        Private columnStatementValues As Global.System.Data.DataColumn

        Private columnCategory As Global.System.Data.DataColumn

        Private columnTableName As Global.System.Data.DataColumn

        Private columnUserID As Global.System.Data.DataColumn

        Private columnremark As Global.System.Data.DataColumn

        Private columnIPAddress As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAAAuditLog"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property ActionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionDate
            End Get
        End Property

        Public ReadOnly Property ActionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionType
            End Get
        End Property

        Public ReadOnly Property StatementQueryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatementQuery
            End Get
        End Property

        Public ReadOnly Property StatementValuesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatementValues
            End Get
        End Property

        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property

        Public ReadOnly Property TableNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTableName
            End Get
        End Property

        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property

        Public ReadOnly Property remarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremark
            End Get
        End Property

        Public ReadOnly Property IPAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPAddress
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAAAuditLogRow
            Get
                Return CType(Me.Rows(index),aaAAAAuditLogRow)
            End Get
        End Property

        Public Function NewaaAAAAuditLogRow() As aaAAAAuditLogRow
            Return CType(Me.NewRow,aaAAAAuditLogRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAAAuditLogDataTable = CType(MyBase.Clone,aaAAAAuditLogDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAAAuditLogDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnActionDate = MyBase.Columns("ActionDate")
            Me.columnActionType = MyBase.Columns("ActionType")
            Me.columnStatementQuery = MyBase.Columns("StatementQuery")
            Me.columnStatementValues = MyBase.Columns("StatementValues")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnTableName = MyBase.Columns("TableName")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnremark = MyBase.Columns("remark")
            Me.columnIPAddress = MyBase.Columns("IPAddress")
        End Sub

        Private Sub InitClass()
            Me.columnActionDate = New Global.System.Data.DataColumn("ActionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionDate)
            Me.columnActionType = New Global.System.Data.DataColumn("ActionType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionType)
            Me.columnStatementQuery = New Global.System.Data.DataColumn("StatementQuery", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementQuery)
            Me.columnStatementValues = New Global.System.Data.DataColumn("StatementValues", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatementValues)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnTableName = New Global.System.Data.DataColumn("TableName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTableName)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnremark = New Global.System.Data.DataColumn("remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremark)
            Me.columnIPAddress = New Global.System.Data.DataColumn("IPAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPAddress)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAAAuditLogRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAAAuditLogRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "aaAAAAuditLogDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAAAuditLogRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAAAuditLog As aaAAAAuditLogDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAAAuditLog = CType(Me.Table,aaAAAAuditLogDataTable)
        End Sub

        Public Property ActionDate() As Date
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.ActionDateColumn),Date)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.ActionDateColumn) = value
            End Set
        End Property

        Public Property ActionType() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.ActionTypeColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.ActionTypeColumn) = value
            End Set
        End Property

        Public Property StatementQuery() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.StatementQueryColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.StatementQueryColumn) = value
            End Set
        End Property

        Public Property StatementValues() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.StatementValuesColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.StatementValuesColumn) = value
            End Set
        End Property

        Public Property Category() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.CategoryColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.CategoryColumn) = value
            End Set
        End Property

        Public Property TableName() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.TableNameColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.TableNameColumn) = value
            End Set
        End Property

        Public Property UserID() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.UserIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.UserIDColumn) = value
            End Set
        End Property

        Public Property remark() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.remarkColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.remarkColumn) = value
            End Set
        End Property

        Public Property IPAddress() As String
            Get
                Return CType(Me(Me.tableaaAAAAuditLog.IPAddressColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAAuditLog.IPAddressColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAAEventLogDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAAEventLogRow)

        Private columnqEventId As Global.System.Data.DataColumn

        Private columnqEventType As Global.System.Data.DataColumn

        Private columnEventComputer As Global.System.Data.DataColumn

        Private columnEventDateTime As Global.System.Data.DataColumn

        Private columnEventDesc As Global.System.Data.DataColumn

        Private columnEventMethod As Global.System.Data.DataColumn

        Private columnEventNum As Global.System.Data.DataColumn

        Private columnEventSource As Global.System.Data.DataColumn

        Private columnEventUserID As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAAEventLog"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qEventIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEventId
            End Get
        End Property

        Public ReadOnly Property qEventTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEventType
            End Get
        End Property

        Public ReadOnly Property EventComputerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventComputer
            End Get
        End Property

        Public ReadOnly Property EventDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventDateTime
            End Get
        End Property

        Public ReadOnly Property EventDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventDesc
            End Get
        End Property

        Public ReadOnly Property EventMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventMethod
            End Get
        End Property

        Public ReadOnly Property EventNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventNum
            End Get
        End Property

        Public ReadOnly Property EventSourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventSource
            End Get
        End Property

        Public ReadOnly Property EventUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventUserID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAAEventLogRow
            Get
                Return CType(Me.Rows(index),aaAAAEventLogRow)
            End Get
        End Property

        Public Function NewaaAAAEventLogRow() As aaAAAEventLogRow
            Return CType(Me.NewRow,aaAAAEventLogRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAAEventLogDataTable = CType(MyBase.Clone,aaAAAEventLogDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAAEventLogDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqEventId = MyBase.Columns("qEventId")
            Me.columnqEventType = MyBase.Columns("qEventType")
            Me.columnEventComputer = MyBase.Columns("EventComputer")
            Me.columnEventDateTime = MyBase.Columns("EventDateTime")
            Me.columnEventDesc = MyBase.Columns("EventDesc")
            Me.columnEventMethod = MyBase.Columns("EventMethod")
            Me.columnEventNum = MyBase.Columns("EventNum")
            Me.columnEventSource = MyBase.Columns("EventSource")
            Me.columnEventUserID = MyBase.Columns("EventUserID")
        End Sub

        Private Sub InitClass()
            Me.columnqEventId = New Global.System.Data.DataColumn("qEventId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventId)
            Me.columnqEventType = New Global.System.Data.DataColumn("qEventType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventType)
            Me.columnEventComputer = New Global.System.Data.DataColumn("EventComputer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventComputer)
            Me.columnEventDateTime = New Global.System.Data.DataColumn("EventDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventDateTime)
            Me.columnEventDesc = New Global.System.Data.DataColumn("EventDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventDesc)
            Me.columnEventMethod = New Global.System.Data.DataColumn("EventMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventMethod)
            Me.columnEventNum = New Global.System.Data.DataColumn("EventNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventNum)
            Me.columnEventSource = New Global.System.Data.DataColumn("EventSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventSource)
            Me.columnEventUserID = New Global.System.Data.DataColumn("EventUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventUserID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqEventId}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAAEventLogRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAAEventLogRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "aaAAAEventLogDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAAEventLogRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAAEventLog As aaAAAEventLogDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAAEventLog = CType(Me.Table,aaAAAEventLogDataTable)
        End Sub

        Public Property qEventId() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.qEventIdColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.qEventIdColumn) = value
            End Set
        End Property

        Public Property qEventType() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.qEventTypeColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.qEventTypeColumn) = value
            End Set
        End Property

        Public Property EventComputer() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventComputerColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventComputerColumn) = value
            End Set
        End Property

        Public Property EventDateTime() As Date
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventDateTimeColumn) = value
            End Set
        End Property

        Public Property EventDesc() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventDescColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventDescColumn) = value
            End Set
        End Property

        Public Property EventMethod() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventMethodColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventMethodColumn) = value
            End Set
        End Property

        Public Property EventNum() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventNumColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventNumColumn) = value
            End Set
        End Property

        Public Property EventSource() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventSourceColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventSourceColumn) = value
            End Set
        End Property

        Public Property EventUserID() As String
            Get
                Return CType(Me(Me.tableaaAAAEventLog.EventUserIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAEventLog.EventUserIDColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAARunningNoPrefSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAARunningNoPrefSdfRow)

        Private columnqPrefix As Global.System.Data.DataColumn

        Private columnPrefixSep As Global.System.Data.DataColumn

        Private columnResetByYear As Global.System.Data.DataColumn

        Private columnFinYear As Global.System.Data.DataColumn

        Private columnNoOfYear As Global.System.Data.DataColumn

        Private columnResetByMth As Global.System.Data.DataColumn

        Private columnFinMth As Global.System.Data.DataColumn

        Private columnCurRunNo As Global.System.Data.DataColumn

        Private columnRunNoLength As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAARunningNoPrefSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qPrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqPrefix
            End Get
        End Property

        Public ReadOnly Property PrefixSepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrefixSep
            End Get
        End Property

        Public ReadOnly Property ResetByYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResetByYear
            End Get
        End Property

        Public ReadOnly Property FinYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinYear
            End Get
        End Property

        Public ReadOnly Property NoOfYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoOfYear
            End Get
        End Property

        Public ReadOnly Property ResetByMthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResetByMth
            End Get
        End Property

        Public ReadOnly Property FinMthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinMth
            End Get
        End Property

        Public ReadOnly Property CurRunNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurRunNo
            End Get
        End Property

        Public ReadOnly Property RunNoLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRunNoLength
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAARunningNoPrefSdfRow
            Get
                Return CType(Me.Rows(index),aaAAARunningNoPrefSdfRow)
            End Get
        End Property

        Public Function NewaaAAARunningNoPrefSdfRow() As aaAAARunningNoPrefSdfRow
            Return CType(Me.NewRow,aaAAARunningNoPrefSdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAARunningNoPrefSdfDataTable = CType(MyBase.Clone,aaAAARunningNoPrefSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAARunningNoPrefSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqPrefix = MyBase.Columns("qPrefix")
            Me.columnPrefixSep = MyBase.Columns("PrefixSep")
            Me.columnResetByYear = MyBase.Columns("ResetByYear")
            Me.columnFinYear = MyBase.Columns("FinYear")
            Me.columnNoOfYear = MyBase.Columns("NoOfYear")
            Me.columnResetByMth = MyBase.Columns("ResetByMth")
            Me.columnFinMth = MyBase.Columns("FinMth")
            Me.columnCurRunNo = MyBase.Columns("CurRunNo")
            Me.columnRunNoLength = MyBase.Columns("RunNoLength")
        End Sub

        Private Sub InitClass()
            Me.columnqPrefix = New Global.System.Data.DataColumn("qPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPrefix)
            Me.columnPrefixSep = New Global.System.Data.DataColumn("PrefixSep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefixSep)
            Me.columnResetByYear = New Global.System.Data.DataColumn("ResetByYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResetByYear)
            Me.columnFinYear = New Global.System.Data.DataColumn("FinYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinYear)
            Me.columnNoOfYear = New Global.System.Data.DataColumn("NoOfYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfYear)
            Me.columnResetByMth = New Global.System.Data.DataColumn("ResetByMth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResetByMth)
            Me.columnFinMth = New Global.System.Data.DataColumn("FinMth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinMth)
            Me.columnCurRunNo = New Global.System.Data.DataColumn("CurRunNo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurRunNo)
            Me.columnRunNoLength = New Global.System.Data.DataColumn("RunNoLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRunNoLength)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqPrefix}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAARunningNoPrefSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAARunningNoPrefSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "aaAAARunningNoPrefSdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAARunningNoPrefSdfRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAARunningNoPrefSdf As aaAAARunningNoPrefSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAARunningNoPrefSdf = CType(Me.Table,aaAAARunningNoPrefSdfDataTable)
        End Sub

        Public Property qPrefix() As String
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.qPrefixColumn),String)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.qPrefixColumn) = value
            End Set
        End Property

        Public Property PrefixSep() As String
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.PrefixSepColumn),String)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.PrefixSepColumn) = value
            End Set
        End Property

        Public Property ResetByYear() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.ResetByYearColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.ResetByYearColumn) = value
            End Set
        End Property

        Public Property FinYear() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.FinYearColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.FinYearColumn) = value
            End Set
        End Property

        Public Property NoOfYear() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.NoOfYearColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.NoOfYearColumn) = value
            End Set
        End Property

        Public Property ResetByMth() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.ResetByMthColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.ResetByMthColumn) = value
            End Set
        End Property

        Public Property FinMth() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.FinMthColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.FinMthColumn) = value
            End Set
        End Property

        Public Property CurRunNo() As Decimal
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.CurRunNoColumn),Decimal)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.CurRunNoColumn) = value
            End Set
        End Property

        Public Property RunNoLength() As Integer
            Get
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.RunNoLengthColumn),Integer)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.RunNoLengthColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SysDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of SysDateRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "SysDate"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As SysDateRow
            Get
                Return CType(Me.Rows(index),SysDateRow)
            End Get
        End Property

        Public Function NewSysDateRow() As SysDateRow
            Return CType(Me.NewRow,SysDateRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SysDateDataTable = CType(MyBase.Clone,SysDateDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SysDateDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("SysDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SysDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SysDateRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "SysDateDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SysDateRow
        Inherits Global.System.Data.DataRow

        Private tableSysDate As SysDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSysDate = CType(Me.Table,SysDateDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _SettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of _SettingRow)

        Private columnS_Name As Global.System.Data.DataColumn

        Private columnS_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "_Setting"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property S_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_Name
            End Get
        End Property

        Public ReadOnly Property S_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_Value
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _SettingRow
            Get
                Return CType(Me.Rows(index),_SettingRow)
            End Get
        End Property

        Public Function New_SettingRow() As _SettingRow
            Return CType(Me.NewRow,_SettingRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _SettingDataTable = CType(MyBase.Clone,_SettingDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _SettingDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnS_Name = MyBase.Columns("S_Name")
            Me.columnS_Value = MyBase.Columns("S_Value")
        End Sub

        Private Sub InitClass()
            Me.columnS_Name = New Global.System.Data.DataColumn("S_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_Name)
            Me.columnS_Value = New Global.System.Data.DataColumn("S_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_Value)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("S_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("S_Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnS_Name}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _SettingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_SettingRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_SettingDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _SettingRow
        Inherits Global.System.Data.DataRow

        Private table_Setting As _SettingDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_Setting = CType(Me.Table,_SettingDataTable)
        End Sub

        Public Property S_Name() As String
            Get
                Return CType(Me(Me.table_Setting.S_NameColumn),String)
            End Get
            Set
                Me(Me.table_Setting.S_NameColumn) = value
            End Set
        End Property

        Public Property S_Value() As String
            Get
                Return CType(Me(Me.table_Setting.S_ValueColumn),String)
            End Get
            Set
                Me(Me.table_Setting.S_ValueColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _SettingCategoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of _SettingCategoryRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "_SettingCategory"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _SettingCategoryRow
            Get
                Return CType(Me.Rows(index),_SettingCategoryRow)
            End Get
        End Property

        Public Function New_SettingCategoryRow() As _SettingCategoryRow
            Return CType(Me.NewRow,_SettingCategoryRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _SettingCategoryDataTable = CType(MyBase.Clone,_SettingCategoryDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _SettingCategoryDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("S_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("S_TypeDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("S_Type")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _SettingCategoryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_SettingCategoryRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_SettingCategoryDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _SettingCategoryRow
        Inherits Global.System.Data.DataRow

        Private table_SettingCategory As _SettingCategoryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_SettingCategory = CType(Me.Table,_SettingCategoryDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _UsersDataTable
        Inherits Global.System.Data.TypedTableBase(Of _UsersRow)

        Private columnqUserID As Global.System.Data.DataColumn

        Private columnPassword As Global.System.Data.DataColumn

        Private columnFirstName As Global.System.Data.DataColumn

        Private columnLastName As Global.System.Data.DataColumn

        Private columnJobTitle As Global.System.Data.DataColumn

        Private columnEmail As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnMobile As Global.System.Data.DataColumn

        Private columnLocked As Global.System.Data.DataColumn

        Private columnWrongPasswordCount As Global.System.Data.DataColumn

        Private columnActive As Global.System.Data.DataColumn

        Private columnDormant As Global.System.Data.DataColumn

        Private columnSuspend As Global.System.Data.DataColumn

        Private columnPasswordExpiry As Global.System.Data.DataColumn

        Private columnCreatedDate As Global.System.Data.DataColumn

        Private columnqCompanyID As Global.System.Data.DataColumn

        Private columnReset As Global.System.Data.DataColumn

        Private columnLastPasswordChange As Global.System.Data.DataColumn

        Private columnStartDate As Global.System.Data.DataColumn

        Private columnEndDate As Global.System.Data.DataColumn

        Private columnLastLogin As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "_Users"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqUserID
            End Get
        End Property

        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property

        Public ReadOnly Property FirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirstName
            End Get
        End Property

        Public ReadOnly Property LastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastName
            End Get
        End Property

        Public ReadOnly Property JobTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJobTitle
            End Get
        End Property

        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property MobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMobile
            End Get
        End Property

        Public ReadOnly Property LockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocked
            End Get
        End Property

        Public ReadOnly Property WrongPasswordCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWrongPasswordCount
            End Get
        End Property

        Public ReadOnly Property ActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActive
            End Get
        End Property

        Public ReadOnly Property DormantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDormant
            End Get
        End Property

        Public ReadOnly Property SuspendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuspend
            End Get
        End Property

        Public ReadOnly Property PasswordExpiryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPasswordExpiry
            End Get
        End Property

        Public ReadOnly Property CreatedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedDate
            End Get
        End Property

        Public ReadOnly Property qCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCompanyID
            End Get
        End Property

        Public ReadOnly Property ResetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReset
            End Get
        End Property

        Public ReadOnly Property LastPasswordChangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPasswordChange
            End Get
        End Property

        Public ReadOnly Property StartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartDate
            End Get
        End Property

        Public ReadOnly Property EndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndDate
            End Get
        End Property

        Public ReadOnly Property LastLoginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastLogin
            End Get
        End Property

        Public ReadOnly Property LastKeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInDate
            End Get
        End Property

        Public ReadOnly Property LastKeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastKeyInBy
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _UsersRow
            Get
                Return CType(Me.Rows(index),_UsersRow)
            End Get
        End Property

        Public Function New_UsersRow() As _UsersRow
            Return CType(Me.NewRow,_UsersRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _UsersDataTable = CType(MyBase.Clone,_UsersDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _UsersDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqUserID = MyBase.Columns("qUserID")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnFirstName = MyBase.Columns("FirstName")
            Me.columnLastName = MyBase.Columns("LastName")
            Me.columnJobTitle = MyBase.Columns("JobTitle")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnLocked = MyBase.Columns("Locked")
            Me.columnWrongPasswordCount = MyBase.Columns("WrongPasswordCount")
            Me.columnActive = MyBase.Columns("Active")
            Me.columnDormant = MyBase.Columns("Dormant")
            Me.columnSuspend = MyBase.Columns("Suspend")
            Me.columnPasswordExpiry = MyBase.Columns("PasswordExpiry")
            Me.columnCreatedDate = MyBase.Columns("CreatedDate")
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
            Me.columnReset = MyBase.Columns("Reset")
            Me.columnLastPasswordChange = MyBase.Columns("LastPasswordChange")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnLastLogin = MyBase.Columns("LastLogin")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
        End Sub

        Private Sub InitClass()
            Me.columnqUserID = New Global.System.Data.DataColumn("qUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqUserID)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnFirstName = New Global.System.Data.DataColumn("FirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirstName)
            Me.columnLastName = New Global.System.Data.DataColumn("LastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastName)
            Me.columnJobTitle = New Global.System.Data.DataColumn("JobTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJobTitle)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnLocked = New Global.System.Data.DataColumn("Locked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocked)
            Me.columnWrongPasswordCount = New Global.System.Data.DataColumn("WrongPasswordCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWrongPasswordCount)
            Me.columnActive = New Global.System.Data.DataColumn("Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActive)
            Me.columnDormant = New Global.System.Data.DataColumn("Dormant", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDormant)
            Me.columnSuspend = New Global.System.Data.DataColumn("Suspend", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuspend)
            Me.columnPasswordExpiry = New Global.System.Data.DataColumn("PasswordExpiry", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPasswordExpiry)
            Me.columnCreatedDate = New Global.System.Data.DataColumn("CreatedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedDate)
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            Me.columnReset = New Global.System.Data.DataColumn("Reset", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReset)
            Me.columnLastPasswordChange = New Global.System.Data.DataColumn("LastPasswordChange", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPasswordChange)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnLastLogin = New Global.System.Data.DataColumn("LastLogin", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastLogin)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqUserID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _UsersRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_UsersRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_UsersDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _UsersRow
        Inherits Global.System.Data.DataRow

        Private table_Users As _UsersDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_Users = CType(Me.Table,_UsersDataTable)
        End Sub

        Public Property qUserID() As String
            Get
                Return CType(Me(Me.table_Users.qUserIDColumn),String)
            End Get
            Set
                Me(Me.table_Users.qUserIDColumn) = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return CType(Me(Me.table_Users.PasswordColumn),String)
            End Get
            Set
                Me(Me.table_Users.PasswordColumn) = value
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return CType(Me(Me.table_Users.FirstNameColumn),String)
            End Get
            Set
                Me(Me.table_Users.FirstNameColumn) = value
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return CType(Me(Me.table_Users.LastNameColumn),String)
            End Get
            Set
                Me(Me.table_Users.LastNameColumn) = value
            End Set
        End Property

        Public Property JobTitle() As String
            Get
                Return CType(Me(Me.table_Users.JobTitleColumn),String)
            End Get
            Set
                Me(Me.table_Users.JobTitleColumn) = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return CType(Me(Me.table_Users.EmailColumn),String)
            End Get
            Set
                Me(Me.table_Users.EmailColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return CType(Me(Me.table_Users.TelColumn),String)
            End Get
            Set
                Me(Me.table_Users.TelColumn) = value
            End Set
        End Property

        Public Property Mobile() As String
            Get
                Return CType(Me(Me.table_Users.MobileColumn),String)
            End Get
            Set
                Me(Me.table_Users.MobileColumn) = value
            End Set
        End Property

        Public Property Locked() As Boolean
            Get
                Return CType(Me(Me.table_Users.LockedColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.LockedColumn) = value
            End Set
        End Property

        Public Property WrongPasswordCount() As Integer
            Get
                Return CType(Me(Me.table_Users.WrongPasswordCountColumn),Integer)
            End Get
            Set
                Me(Me.table_Users.WrongPasswordCountColumn) = value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return CType(Me(Me.table_Users.ActiveColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.ActiveColumn) = value
            End Set
        End Property

        Public Property Dormant() As Boolean
            Get
                Return CType(Me(Me.table_Users.DormantColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.DormantColumn) = value
            End Set
        End Property

        Public Property Suspend() As Boolean
            Get
                Return CType(Me(Me.table_Users.SuspendColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.SuspendColumn) = value
            End Set
        End Property

        Public Property PasswordExpiry() As Boolean
            Get
                Return CType(Me(Me.table_Users.PasswordExpiryColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.PasswordExpiryColumn) = value
            End Set
        End Property

        Public Property CreatedDate() As Date
            Get
                Return CType(Me(Me.table_Users.CreatedDateColumn),Date)
            End Get
            Set
                Me(Me.table_Users.CreatedDateColumn) = value
            End Set
        End Property

        Public Property qCompanyID() As String
            Get
                Return CType(Me(Me.table_Users.qCompanyIDColumn),String)
            End Get
            Set
                Me(Me.table_Users.qCompanyIDColumn) = value
            End Set
        End Property

        Public Property Reset() As Boolean
            Get
                Return CType(Me(Me.table_Users.ResetColumn),Boolean)
            End Get
            Set
                Me(Me.table_Users.ResetColumn) = value
            End Set
        End Property

        Public Property LastPasswordChange() As Date
            Get
                Return CType(Me(Me.table_Users.LastPasswordChangeColumn),Date)
            End Get
            Set
                Me(Me.table_Users.LastPasswordChangeColumn) = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return CType(Me(Me.table_Users.StartDateColumn),Date)
            End Get
            Set
                Me(Me.table_Users.StartDateColumn) = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return CType(Me(Me.table_Users.EndDateColumn),Date)
            End Get
            Set
                Me(Me.table_Users.EndDateColumn) = value
            End Set
        End Property

        Public Property LastLogin() As Date
            Get
                Return CType(Me(Me.table_Users.LastLoginColumn),Date)
            End Get
            Set
                Me(Me.table_Users.LastLoginColumn) = value
            End Set
        End Property

        Public Property LastKeyInDate() As Date
            Get
                Return CType(Me(Me.table_Users.LastKeyInDateColumn),Date)
            End Get
            Set
                Me(Me.table_Users.LastKeyInDateColumn) = value
            End Set
        End Property

        Public Property LastKeyInBy() As String
            Get
                Return CType(Me(Me.table_Users.LastKeyInByColumn),String)
            End Get
            Set
                Me(Me.table_Users.LastKeyInByColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _UserAuthenticationLogDataTable
        Inherits Global.System.Data.TypedTableBase(Of _UserAuthenticationLogRow)

        Private columnqAutEvent_ID As Global.System.Data.DataColumn

        Private columnEvent_Time As Global.System.Data.DataColumn

        Private columnU_ID As Global.System.Data.DataColumn

        Private columnIP_Address As Global.System.Data.DataColumn

        Private columnMachine_Name As Global.System.Data.DataColumn

        Private columnEvent_Type As Global.System.Data.DataColumn

        Private columnEvent_Details As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "_UserAuthenticationLog"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qAutEvent_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAutEvent_ID
            End Get
        End Property

        Public ReadOnly Property Event_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEvent_Time
            End Get
        End Property

        Public ReadOnly Property U_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnU_ID
            End Get
        End Property

        Public ReadOnly Property IP_AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_Address
            End Get
        End Property

        Public ReadOnly Property Machine_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMachine_Name
            End Get
        End Property

        Public ReadOnly Property Event_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEvent_Type
            End Get
        End Property

        Public ReadOnly Property Event_DetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEvent_Details
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _UserAuthenticationLogRow
            Get
                Return CType(Me.Rows(index),_UserAuthenticationLogRow)
            End Get
        End Property

        Public Function New_UserAuthenticationLogRow() As _UserAuthenticationLogRow
            Return CType(Me.NewRow,_UserAuthenticationLogRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _UserAuthenticationLogDataTable = CType(MyBase.Clone,_UserAuthenticationLogDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _UserAuthenticationLogDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqAutEvent_ID = MyBase.Columns("qAutEvent_ID")
            Me.columnEvent_Time = MyBase.Columns("Event_Time")
            Me.columnU_ID = MyBase.Columns("U_ID")
            Me.columnIP_Address = MyBase.Columns("IP_Address")
            Me.columnMachine_Name = MyBase.Columns("Machine_Name")
            Me.columnEvent_Type = MyBase.Columns("Event_Type")
            Me.columnEvent_Details = MyBase.Columns("Event_Details")
        End Sub

        Private Sub InitClass()
            Me.columnqAutEvent_ID = New Global.System.Data.DataColumn("qAutEvent_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAutEvent_ID)
            Me.columnEvent_Time = New Global.System.Data.DataColumn("Event_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvent_Time)
            Me.columnU_ID = New Global.System.Data.DataColumn("U_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnU_ID)
            Me.columnIP_Address = New Global.System.Data.DataColumn("IP_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIP_Address)
            Me.columnMachine_Name = New Global.System.Data.DataColumn("Machine_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMachine_Name)
            Me.columnEvent_Type = New Global.System.Data.DataColumn("Event_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvent_Type)
            Me.columnEvent_Details = New Global.System.Data.DataColumn("Event_Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvent_Details)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAutEvent_ID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _UserAuthenticationLogRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_UserAuthenticationLogRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_UserAuthenticationLogDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _UserAuthenticationLogRow
        Inherits Global.System.Data.DataRow

        Private table_UserAuthenticationLog As _UserAuthenticationLogDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_UserAuthenticationLog = CType(Me.Table,_UserAuthenticationLogDataTable)
        End Sub

        Public Property qAutEvent_ID() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.qAutEvent_IDColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.qAutEvent_IDColumn) = value
            End Set
        End Property

        Public Property Event_Time() As Date
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.Event_TimeColumn),Date)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.Event_TimeColumn) = value
            End Set
        End Property

        Public Property U_ID() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.U_IDColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.U_IDColumn) = value
            End Set
        End Property

        Public Property IP_Address() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.IP_AddressColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.IP_AddressColumn) = value
            End Set
        End Property

        Public Property Machine_Name() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.Machine_NameColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.Machine_NameColumn) = value
            End Set
        End Property

        Public Property Event_Type() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.Event_TypeColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.Event_TypeColumn) = value
            End Set
        End Property

        Public Property Event_Details() As String
            Get
                Return CType(Me(Me.table_UserAuthenticationLog.Event_DetailsColumn),String)
            End Get
            Set
                Me(Me.table_UserAuthenticationLog.Event_DetailsColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UserRoleDataTable
        Inherits Global.System.Data.TypedTableBase(Of UserRoleRow)

        Private columnqUserID As Global.System.Data.DataColumn

        Private columnqRole As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "UserRole"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqUserID
            End Get
        End Property

        Public ReadOnly Property qRoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqRole
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As UserRoleRow
            Get
                Return CType(Me.Rows(index),UserRoleRow)
            End Get
        End Property

        Public Function NewUserRoleRow() As UserRoleRow
            Return CType(Me.NewRow,UserRoleRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UserRoleDataTable = CType(MyBase.Clone,UserRoleDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UserRoleDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqUserID = MyBase.Columns("qUserID")
            Me.columnqRole = MyBase.Columns("qRole")
        End Sub

        Private Sub InitClass()
            Me.columnqUserID = New Global.System.Data.DataColumn("qUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqUserID)
            Me.columnqRole = New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqRole)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqUserID, Me.columnqRole}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UserRoleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UserRoleRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "UserRoleDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class UserRoleRow
        Inherits Global.System.Data.DataRow

        Private tableUserRole As UserRoleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUserRole = CType(Me.Table,UserRoleDataTable)
        End Sub

        Public Property qUserID() As String
            Get
                Return CType(Me(Me.tableUserRole.qUserIDColumn),String)
            End Get
            Set
                Me(Me.tableUserRole.qUserIDColumn) = value
            End Set
        End Property

        Public Property qRole() As String
            Get
                Return CType(Me(Me.tableUserRole.qRoleColumn),String)
            End Get
            Set
                Me(Me.tableUserRole.qRoleColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_UserRoleDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_UserRoleRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "v_UserRole"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_UserRoleRow
            Get
                Return CType(Me.Rows(index),v_UserRoleRow)
            End Get
        End Property

        Public Function Newv_UserRoleRow() As v_UserRoleRow
            Return CType(Me.NewRow,v_UserRoleRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_UserRoleDataTable = CType(MyBase.Clone,v_UserRoleDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_UserRoleDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_UserRoleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_UserRoleRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "v_UserRoleDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class v_UserRoleRow
        Inherits Global.System.Data.DataRow

        Private tablev_UserRole As v_UserRoleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_UserRole = CType(Me.Table,v_UserRoleDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PermissionDataTable
        Inherits Global.System.Data.TypedTableBase(Of PermissionRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "Permission"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As PermissionRow
            Get
                Return CType(Me.Rows(index),PermissionRow)
            End Get
        End Property

        Public Function NewPermissionRow() As PermissionRow
            Return CType(Me.NewRow,PermissionRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PermissionDataTable = CType(MyBase.Clone,PermissionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PermissionDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qPermission", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("FormName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ControlName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CtrlDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qPermission")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PermissionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PermissionRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "PermissionDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PermissionRow
        Inherits Global.System.Data.DataRow

        Private tablePermission As PermissionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePermission = CType(Me.Table,PermissionDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_RolePermissionDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_RolePermissionRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "v_RolePermission"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_RolePermissionRow
            Get
                Return CType(Me.Rows(index),v_RolePermissionRow)
            End Get
        End Property

        Public Function Newv_RolePermissionRow() As v_RolePermissionRow
            Return CType(Me.NewRow,v_RolePermissionRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_RolePermissionDataTable = CType(MyBase.Clone,v_RolePermissionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_RolePermissionDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qPermission", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("FormName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ControlName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CtrlDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_RolePermissionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_RolePermissionRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "v_RolePermissionDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class v_RolePermissionRow
        Inherits Global.System.Data.DataRow

        Private tablev_RolePermission As v_RolePermissionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_RolePermission = CType(Me.Table,v_RolePermissionDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RoleDataTable
        Inherits Global.System.Data.TypedTableBase(Of RoleRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "Role"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As RoleRow
            Get
                Return CType(Me.Rows(index),RoleRow)
            End Get
        End Property

        Public Function NewRoleRow() As RoleRow
            Return CType(Me.NewRow,RoleRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RoleDataTable = CType(MyBase.Clone,RoleDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RoleDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qRole")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RoleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RoleRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "RoleDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RoleRow
        Inherits Global.System.Data.DataRow

        Private tableRole As RoleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRole = CType(Me.Table,RoleDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RolePermissionDataTable
        Inherits Global.System.Data.TypedTableBase(Of RolePermissionRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "RolePermission"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As RolePermissionRow
            Get
                Return CType(Me.Rows(index),RolePermissionRow)
            End Get
        End Property

        Public Function NewRolePermissionRow() As RolePermissionRow
            Return CType(Me.NewRow,RolePermissionRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RolePermissionDataTable = CType(MyBase.Clone,RolePermissionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RolePermissionDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qPermission", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qRole"), MyBase.Columns("qPermission")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RolePermissionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RolePermissionRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "RolePermissionDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RolePermissionRow
        Inherits Global.System.Data.DataRow

        Private tableRolePermission As RolePermissionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRolePermission = CType(Me.Table,RolePermissionDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RoleReportPermissionDataTable
        Inherits Global.System.Data.TypedTableBase(Of RoleReportPermissionRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "RoleReportPermission"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As RoleReportPermissionRow
            Get
                Return CType(Me.Rows(index),RoleReportPermissionRow)
            End Get
        End Property

        Public Function NewRoleReportPermissionRow() As RoleReportPermissionRow
            Return CType(Me.NewRow,RoleReportPermissionRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RoleReportPermissionDataTable = CType(MyBase.Clone,RoleReportPermissionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RoleReportPermissionDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRepID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Allow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qRole"), MyBase.Columns("qRepID")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RoleReportPermissionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RoleReportPermissionRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "RoleReportPermissionDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RoleReportPermissionRow
        Inherits Global.System.Data.DataRow

        Private tableRoleReportPermission As RoleReportPermissionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRoleReportPermission = CType(Me.Table,RoleReportPermissionDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _UserRestrictedPasswordDataTable
        Inherits Global.System.Data.TypedTableBase(Of _UserRestrictedPasswordRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "_UserRestrictedPassword"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _UserRestrictedPasswordRow
            Get
                Return CType(Me.Rows(index),_UserRestrictedPasswordRow)
            End Get
        End Property

        Public Function New_UserRestrictedPasswordRow() As _UserRestrictedPasswordRow
            Return CType(Me.NewRow,_UserRestrictedPasswordRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _UserRestrictedPasswordDataTable = CType(MyBase.Clone,_UserRestrictedPasswordDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _UserRestrictedPasswordDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("Password")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _UserRestrictedPasswordRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_UserRestrictedPasswordRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_UserRestrictedPasswordDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _UserRestrictedPasswordRow
        Inherits Global.System.Data.DataRow

        Private table_UserRestrictedPassword As _UserRestrictedPasswordDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_UserRestrictedPassword = CType(Me.Table,_UserRestrictedPasswordDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _UserPasswordHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of _UserPasswordHstRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "_UserPasswordHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As _UserPasswordHstRow
            Get
                Return CType(Me.Rows(index),_UserPasswordHstRow)
            End Get
        End Property

        Public Function New_UserPasswordHstRow() As _UserPasswordHstRow
            Return CType(Me.NewRow,_UserPasswordHstRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _UserPasswordHstDataTable = CType(MyBase.Clone,_UserPasswordHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _UserPasswordHstDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ChangeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qUserID"), MyBase.Columns("ChangeDate")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _UserPasswordHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_UserPasswordHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "_UserPasswordHstDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _UserPasswordHstRow
        Inherits Global.System.Data.DataRow

        Private table_UserPasswordHst As _UserPasswordHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_UserPasswordHst = CType(Me.Table,_UserPasswordHstDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_UserRolePermissionDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_UserRolePermissionRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "v_UserRolePermission"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_UserRolePermissionRow
            Get
                Return CType(Me.Rows(index),v_UserRolePermissionRow)
            End Get
        End Property

        Public Function Newv_UserRolePermissionRow() As v_UserRolePermissionRow
            Return CType(Me.NewRow,v_UserRolePermissionRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_UserRolePermissionDataTable = CType(MyBase.Clone,v_UserRolePermissionDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_UserRolePermissionDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qRole", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qPermission", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("FormName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ControlName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CtrlDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_UserRolePermissionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_UserRolePermissionRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCISecurity.GetTypedTableSchema(xs, "v_UserRolePermissionDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class v_UserRolePermissionRow
        Inherits Global.System.Data.DataRow

        Private tablev_UserRolePermission As v_UserRolePermissionDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_UserRolePermission = CType(Me.Table,v_UserRolePermissionDataTable)
        End Sub
    End Class
End Class
