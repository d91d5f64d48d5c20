Option Strict Off
Option Explicit On

'Typed DataSet dsCommonSdf: written by hand in the pattern of the Visual Studio generated code, with only
'the tables and members that the code uses. Each table declares every column of its database object
'(database/UNITREG.sql), since Mono's DataTable drops undeclared columns when it reads a table sent over
'WCF; only the columns the code reads or writes by name have typed members.
Partial Public Class dsCommonSdf
    Inherits Global.System.Data.DataSet

    Private tableGlobalSdf As GlobalSdfDataTable

    Private tableClosingDateHst As ClosingDateHstDataTable

    Private tableProcessSequenceSdf As ProcessSequenceSdfDataTable

    Private tableWorkDay As WorkDayDataTable

    Private tableWeekDay As WeekDayDataTable

    Private tablesp_CheckWeekendHoliday As sp_CheckWeekendHolidayDataTable

    Private tablesp_ComponentDefaultLookUp As sp_ComponentDefaultLookUpDataTable

    Private tablesp_DynamicLoopUp As sp_DynamicLoopUpDataTable

    Private tablesp_ClosingDateHstFormat As sp_ClosingDateHstFormatDataTable

    Private tableaaAAACompanySdf As aaAAACompanySdfDataTable

    Private tableGlobalSdfView As GlobalSdfViewDataTable

    Private tablev_GlobalSequence As v_GlobalSequenceDataTable

    Private tableaaAAACommonHolidaySdf As aaAAACommonHolidaySdfDataTable

    Private tableaaAAAHolidaySdf As aaAAAHolidaySdfDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "dsCommonSdf"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCommonSdf.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableGlobalSdf = New GlobalSdfDataTable()
        MyBase.Tables.Add(Me.tableGlobalSdf)
        Me.tableClosingDateHst = New ClosingDateHstDataTable()
        MyBase.Tables.Add(Me.tableClosingDateHst)
        Me.tableProcessSequenceSdf = New ProcessSequenceSdfDataTable()
        MyBase.Tables.Add(Me.tableProcessSequenceSdf)
        Me.tableWorkDay = New WorkDayDataTable()
        MyBase.Tables.Add(Me.tableWorkDay)
        Me.tableWeekDay = New WeekDayDataTable()
        MyBase.Tables.Add(Me.tableWeekDay)
        Me.tablesp_CheckWeekendHoliday = New sp_CheckWeekendHolidayDataTable()
        MyBase.Tables.Add(Me.tablesp_CheckWeekendHoliday)
        Me.tablesp_ComponentDefaultLookUp = New sp_ComponentDefaultLookUpDataTable()
        MyBase.Tables.Add(Me.tablesp_ComponentDefaultLookUp)
        Me.tablesp_DynamicLoopUp = New sp_DynamicLoopUpDataTable()
        MyBase.Tables.Add(Me.tablesp_DynamicLoopUp)
        Me.tablesp_ClosingDateHstFormat = New sp_ClosingDateHstFormatDataTable()
        MyBase.Tables.Add(Me.tablesp_ClosingDateHstFormat)
        Me.tableaaAAACompanySdf = New aaAAACompanySdfDataTable()
        MyBase.Tables.Add(Me.tableaaAAACompanySdf)
        Me.tableGlobalSdfView = New GlobalSdfViewDataTable()
        MyBase.Tables.Add(Me.tableGlobalSdfView)
        Me.tablev_GlobalSequence = New v_GlobalSequenceDataTable()
        MyBase.Tables.Add(Me.tablev_GlobalSequence)
        Me.tableaaAAACommonHolidaySdf = New aaAAACommonHolidaySdfDataTable()
        MyBase.Tables.Add(Me.tableaaAAACommonHolidaySdf)
        Me.tableaaAAAHolidaySdf = New aaAAAHolidaySdfDataTable()
        MyBase.Tables.Add(Me.tableaaAAAHolidaySdf)
    End Sub

    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    'The body every table's GetTypedTableSchema has in generated code, written once for all tables.
    Friend Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsCommonSdf(), tableTypeName)
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GlobalSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of GlobalSdfRow)

        Private columnqCompanyID As Global.System.Data.DataColumn

        Private columnBizDate As Global.System.Data.DataColumn

        Private columnLstBizDate As Global.System.Data.DataColumn

        Private columnCloseDate As Global.System.Data.DataColumn

        Private columnEODLock As Global.System.Data.DataColumn

        Private columnCurrSequence As Global.System.Data.DataColumn

        Private columnCurrCloseSequence As Global.System.Data.DataColumn

        Private columnGSTRate As Global.System.Data.DataColumn

        Private columnGlobalCurrency As Global.System.Data.DataColumn

        Private columnProcessType As Global.System.Data.DataColumn

        Private columnRptPathStr As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "GlobalSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCompanyID
            End Get
        End Property

        Public ReadOnly Property BizDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBizDate
            End Get
        End Property

        Public ReadOnly Property LstBizDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLstBizDate
            End Get
        End Property

        Public ReadOnly Property CloseDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloseDate
            End Get
        End Property

        Public ReadOnly Property EODLockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEODLock
            End Get
        End Property

        Public ReadOnly Property CurrSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrSequence
            End Get
        End Property

        Public ReadOnly Property CurrCloseSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrCloseSequence
            End Get
        End Property

        Public ReadOnly Property GSTRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTRate
            End Get
        End Property

        Public ReadOnly Property GlobalCurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGlobalCurrency
            End Get
        End Property

        Public ReadOnly Property ProcessTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessType
            End Get
        End Property

        Public ReadOnly Property RptPathStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRptPathStr
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As GlobalSdfRow
            Get
                Return CType(Me.Rows(index),GlobalSdfRow)
            End Get
        End Property

        Public Function NewGlobalSdfRow() As GlobalSdfRow
            Return CType(Me.NewRow,GlobalSdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GlobalSdfDataTable = CType(MyBase.Clone,GlobalSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GlobalSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqCompanyID = MyBase.Columns("qCompanyID")
            Me.columnBizDate = MyBase.Columns("BizDate")
            Me.columnLstBizDate = MyBase.Columns("LstBizDate")
            Me.columnCloseDate = MyBase.Columns("CloseDate")
            Me.columnEODLock = MyBase.Columns("EODLock")
            Me.columnCurrSequence = MyBase.Columns("CurrSequence")
            Me.columnCurrCloseSequence = MyBase.Columns("CurrCloseSequence")
            Me.columnGSTRate = MyBase.Columns("GSTRate")
            Me.columnGlobalCurrency = MyBase.Columns("GlobalCurrency")
            Me.columnProcessType = MyBase.Columns("ProcessType")
            Me.columnRptPathStr = MyBase.Columns("RptPathStr")
        End Sub

        Private Sub InitClass()
            Me.columnqCompanyID = New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCompanyID)
            Me.columnBizDate = New Global.System.Data.DataColumn("BizDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBizDate)
            Me.columnLstBizDate = New Global.System.Data.DataColumn("LstBizDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLstBizDate)
            Me.columnCloseDate = New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseDate)
            Me.columnEODLock = New Global.System.Data.DataColumn("EODLock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEODLock)
            Me.columnCurrSequence = New Global.System.Data.DataColumn("CurrSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrSequence)
            Me.columnCurrCloseSequence = New Global.System.Data.DataColumn("CurrCloseSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrCloseSequence)
            Me.columnGSTRate = New Global.System.Data.DataColumn("GSTRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTRate)
            Me.columnGlobalCurrency = New Global.System.Data.DataColumn("GlobalCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGlobalCurrency)
            Me.columnProcessType = New Global.System.Data.DataColumn("ProcessType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessType)
            Me.columnRptPathStr = New Global.System.Data.DataColumn("RptPathStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRptPathStr)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("SkipWeekendHoliday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqCompanyID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GlobalSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GlobalSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "GlobalSdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GlobalSdfRow
        Inherits Global.System.Data.DataRow

        Private tableGlobalSdf As GlobalSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGlobalSdf = CType(Me.Table,GlobalSdfDataTable)
        End Sub

        Public Property qCompanyID() As String
            Get
                Return CType(Me(Me.tableGlobalSdf.qCompanyIDColumn),String)
            End Get
            Set
                Me(Me.tableGlobalSdf.qCompanyIDColumn) = value
            End Set
        End Property

        Public Property BizDate() As Date
            Get
                Return CType(Me(Me.tableGlobalSdf.BizDateColumn),Date)
            End Get
            Set
                Me(Me.tableGlobalSdf.BizDateColumn) = value
            End Set
        End Property

        Public Property LstBizDate() As Date
            Get
                Return CType(Me(Me.tableGlobalSdf.LstBizDateColumn),Date)
            End Get
            Set
                Me(Me.tableGlobalSdf.LstBizDateColumn) = value
            End Set
        End Property

        Public Property CloseDate() As Date
            Get
                Return CType(Me(Me.tableGlobalSdf.CloseDateColumn),Date)
            End Get
            Set
                Me(Me.tableGlobalSdf.CloseDateColumn) = value
            End Set
        End Property

        Public Property EODLock() As Boolean
            Get
                Return CType(Me(Me.tableGlobalSdf.EODLockColumn),Boolean)
            End Get
            Set
                Me(Me.tableGlobalSdf.EODLockColumn) = value
            End Set
        End Property

        Public Property CurrSequence() As Integer
            Get
                Return CType(Me(Me.tableGlobalSdf.CurrSequenceColumn),Integer)
            End Get
            Set
                Me(Me.tableGlobalSdf.CurrSequenceColumn) = value
            End Set
        End Property

        Public Property CurrCloseSequence() As Integer
            Get
                Return CType(Me(Me.tableGlobalSdf.CurrCloseSequenceColumn),Integer)
            End Get
            Set
                Me(Me.tableGlobalSdf.CurrCloseSequenceColumn) = value
            End Set
        End Property

        Public Property GSTRate() As Double
            Get
                Return CType(Me(Me.tableGlobalSdf.GSTRateColumn),Double)
            End Get
            Set
                Me(Me.tableGlobalSdf.GSTRateColumn) = value
            End Set
        End Property

        Public Property GlobalCurrency() As String
            Get
                Return CType(Me(Me.tableGlobalSdf.GlobalCurrencyColumn),String)
            End Get
            Set
                Me(Me.tableGlobalSdf.GlobalCurrencyColumn) = value
            End Set
        End Property

        Public Property ProcessType() As String
            Get
                Return CType(Me(Me.tableGlobalSdf.ProcessTypeColumn),String)
            End Get
            Set
                Me(Me.tableGlobalSdf.ProcessTypeColumn) = value
            End Set
        End Property

        Public Property RptPathStr() As String
            Get
                Return CType(Me(Me.tableGlobalSdf.RptPathStrColumn),String)
            End Get
            Set
                Me(Me.tableGlobalSdf.RptPathStrColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ClosingDateHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClosingDateHstRow)

        Private columnClosingDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ClosingDateHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property ClosingDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClosingDate
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As ClosingDateHstRow
            Get
                Return CType(Me.Rows(index),ClosingDateHstRow)
            End Get
        End Property

        Public Function NewClosingDateHstRow() As ClosingDateHstRow
            Return CType(Me.NewRow,ClosingDateHstRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClosingDateHstDataTable = CType(MyBase.Clone,ClosingDateHstDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClosingDateHstDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnClosingDate = MyBase.Columns("ClosingDate")
        End Sub

        Private Sub InitClass()
            Me.columnClosingDate = New Global.System.Data.DataColumn("ClosingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClosingDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnClosingDate}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClosingDateHstRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClosingDateHstRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "ClosingDateHstDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ClosingDateHstRow
        Inherits Global.System.Data.DataRow

        Private tableClosingDateHst As ClosingDateHstDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClosingDateHst = CType(Me.Table,ClosingDateHstDataTable)
        End Sub

        Public Property ClosingDate() As Date
            Get
                Return CType(Me(Me.tableClosingDateHst.ClosingDateColumn),Date)
            End Get
            Set
                Me(Me.tableClosingDateHst.ClosingDateColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProcessSequenceSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ProcessSequenceSdfRow)

        Private columnqScriptID As Global.System.Data.DataColumn

        Private columnSequence As Global.System.Data.DataColumn

        Private columnLastKeyInDate As Global.System.Data.DataColumn

        Private columnLastKeyInBy As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ProcessSequenceSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qScriptIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqScriptID
            End Get
        End Property

        Public ReadOnly Property SequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSequence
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As ProcessSequenceSdfRow
            Get
                Return CType(Me.Rows(index),ProcessSequenceSdfRow)
            End Get
        End Property

        Public Function NewProcessSequenceSdfRow() As ProcessSequenceSdfRow
            Return CType(Me.NewRow,ProcessSequenceSdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProcessSequenceSdfDataTable = CType(MyBase.Clone,ProcessSequenceSdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProcessSequenceSdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqScriptID = MyBase.Columns("qScriptID")
            Me.columnSequence = MyBase.Columns("Sequence")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
        End Sub

        Private Sub InitClass()
            Me.columnqScriptID = New Global.System.Data.DataColumn("qScriptID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqScriptID)
            Me.columnSequence = New Global.System.Data.DataColumn("Sequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequence)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("RootScript", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ScriptDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqScriptID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProcessSequenceSdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProcessSequenceSdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "ProcessSequenceSdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ProcessSequenceSdfRow
        Inherits Global.System.Data.DataRow

        Private tableProcessSequenceSdf As ProcessSequenceSdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProcessSequenceSdf = CType(Me.Table,ProcessSequenceSdfDataTable)
        End Sub

        Public Property qScriptID() As String
            Get
                Return CType(Me(Me.tableProcessSequenceSdf.qScriptIDColumn),String)
            End Get
            Set
                Me(Me.tableProcessSequenceSdf.qScriptIDColumn) = value
            End Set
        End Property

        Public Property Sequence() As Integer
            Get
                Return CType(Me(Me.tableProcessSequenceSdf.SequenceColumn),Integer)
            End Get
            Set
                Me(Me.tableProcessSequenceSdf.SequenceColumn) = value
            End Set
        End Property

        Public Property LastKeyInDate() As Date
            Get
                Return CType(Me(Me.tableProcessSequenceSdf.LastKeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tableProcessSequenceSdf.LastKeyInDateColumn) = value
            End Set
        End Property

        Public Property LastKeyInBy() As String
            Get
                Return CType(Me(Me.tableProcessSequenceSdf.LastKeyInByColumn),String)
            End Get
            Set
                Me(Me.tableProcessSequenceSdf.LastKeyInByColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class WorkDayDataTable
        Inherits Global.System.Data.TypedTableBase(Of WorkDayRow)

        Private columnWorkDay As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WorkDay"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property WorkDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkDay
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkDayRow
            Get
                Return CType(Me.Rows(index),WorkDayRow)
            End Get
        End Property

        Public Function NewWorkDayRow() As WorkDayRow
            Return CType(Me.NewRow,WorkDayRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkDayDataTable = CType(MyBase.Clone,WorkDayDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkDayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnWorkDay = MyBase.Columns("WorkDay")
        End Sub

        Private Sub InitClass()
            Me.columnWorkDay = New Global.System.Data.DataColumn("WorkDay", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkDay)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkDayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkDayRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "WorkDayDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WorkDayRow
        Inherits Global.System.Data.DataRow

        Private tableWorkDay As WorkDayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkDay = CType(Me.Table,WorkDayDataTable)
        End Sub

        Public Property WorkDay() As Date
            Get
                Return CType(Me(Me.tableWorkDay.WorkDayColumn),Date)
            End Get
            Set
                Me(Me.tableWorkDay.WorkDayColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class WeekDayDataTable
        Inherits Global.System.Data.TypedTableBase(Of WeekDayRow)

        Private columnWeekDays As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "WeekDay"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property WeekDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeekDays
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As WeekDayRow
            Get
                Return CType(Me.Rows(index),WeekDayRow)
            End Get
        End Property

        Public Function NewWeekDayRow() As WeekDayRow
            Return CType(Me.NewRow,WeekDayRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WeekDayDataTable = CType(MyBase.Clone,WeekDayDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WeekDayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnWeekDays = MyBase.Columns("WeekDays")
        End Sub

        Private Sub InitClass()
            Me.columnWeekDays = New Global.System.Data.DataColumn("WeekDays", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeekDays)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WeekDayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WeekDayRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "WeekDayDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WeekDayRow
        Inherits Global.System.Data.DataRow

        Private tableWeekDay As WeekDayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWeekDay = CType(Me.Table,WeekDayDataTable)
        End Sub

        Public Property WeekDays() As Date
            Get
                Return CType(Me(Me.tableWeekDay.WeekDaysColumn),Date)
            End Get
            Set
                Me(Me.tableWeekDay.WeekDaysColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_CheckWeekendHolidayDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_CheckWeekendHolidayRow)

        Private columnResult As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_CheckWeekendHoliday"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property ResultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_CheckWeekendHolidayRow
            Get
                Return CType(Me.Rows(index),sp_CheckWeekendHolidayRow)
            End Get
        End Property

        Public Function Newsp_CheckWeekendHolidayRow() As sp_CheckWeekendHolidayRow
            Return CType(Me.NewRow,sp_CheckWeekendHolidayRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_CheckWeekendHolidayDataTable = CType(MyBase.Clone,sp_CheckWeekendHolidayDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_CheckWeekendHolidayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnResult = MyBase.Columns("Result")
        End Sub

        Private Sub InitClass()
            Me.columnResult = New Global.System.Data.DataColumn("Result", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_CheckWeekendHolidayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_CheckWeekendHolidayRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "sp_CheckWeekendHolidayDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_CheckWeekendHolidayRow
        Inherits Global.System.Data.DataRow

        Private tablesp_CheckWeekendHoliday As sp_CheckWeekendHolidayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_CheckWeekendHoliday = CType(Me.Table,sp_CheckWeekendHolidayDataTable)
        End Sub

        Public Property Result() As Integer
            Get
                Return CType(Me(Me.tablesp_CheckWeekendHoliday.ResultColumn),Integer)
            End Get
            Set
                Me(Me.tablesp_CheckWeekendHoliday.ResultColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_ComponentDefaultLookUpDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_ComponentDefaultLookUpRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_ComponentDefaultLookUp"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_ComponentDefaultLookUpRow
            Get
                Return CType(Me.Rows(index),sp_ComponentDefaultLookUpRow)
            End Get
        End Property

        Public Function Newsp_ComponentDefaultLookUpRow() As sp_ComponentDefaultLookUpRow
            Return CType(Me.NewRow,sp_ComponentDefaultLookUpRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_ComponentDefaultLookUpDataTable = CType(MyBase.Clone,sp_ComponentDefaultLookUpDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_ComponentDefaultLookUpDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_ComponentDefaultLookUpRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_ComponentDefaultLookUpRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "sp_ComponentDefaultLookUpDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_ComponentDefaultLookUpRow
        Inherits Global.System.Data.DataRow

        Private tablesp_ComponentDefaultLookUp As sp_ComponentDefaultLookUpDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_ComponentDefaultLookUp = CType(Me.Table,sp_ComponentDefaultLookUpDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_DynamicLoopUpDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_DynamicLoopUpRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_DynamicLoopUp"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_DynamicLoopUpRow
            Get
                Return CType(Me.Rows(index),sp_DynamicLoopUpRow)
            End Get
        End Property

        Public Function Newsp_DynamicLoopUpRow() As sp_DynamicLoopUpRow
            Return CType(Me.NewRow,sp_DynamicLoopUpRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_DynamicLoopUpDataTable = CType(MyBase.Clone,sp_DynamicLoopUpDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_DynamicLoopUpDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("TableName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Code", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_DynamicLoopUpRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_DynamicLoopUpRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "sp_DynamicLoopUpDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_DynamicLoopUpRow
        Inherits Global.System.Data.DataRow

        Private tablesp_DynamicLoopUp As sp_DynamicLoopUpDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_DynamicLoopUp = CType(Me.Table,sp_DynamicLoopUpDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_ClosingDateHstFormatDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_ClosingDateHstFormatRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "sp_ClosingDateHstFormat"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_ClosingDateHstFormatRow
            Get
                Return CType(Me.Rows(index),sp_ClosingDateHstFormatRow)
            End Get
        End Property

        Public Function Newsp_ClosingDateHstFormatRow() As sp_ClosingDateHstFormatRow
            Return CType(Me.NewRow,sp_ClosingDateHstFormatRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_ClosingDateHstFormatDataTable = CType(MyBase.Clone,sp_ClosingDateHstFormatDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_ClosingDateHstFormatDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ClosingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ClosingDateString", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_ClosingDateHstFormatRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_ClosingDateHstFormatRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "sp_ClosingDateHstFormatDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_ClosingDateHstFormatRow
        Inherits Global.System.Data.DataRow

        Private tablesp_ClosingDateHstFormat As sp_ClosingDateHstFormatDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_ClosingDateHstFormat = CType(Me.Table,sp_ClosingDateHstFormatDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAACompanySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAACompanySdfRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAACompanySdf"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAACompanySdfRow
            Get
                Return CType(Me.Rows(index),aaAAACompanySdfRow)
            End Get
        End Property

        Public Function NewaaAAACompanySdfRow() As aaAAACompanySdfRow
            Return CType(Me.NewRow,aaAAACompanySdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAACompanySdfDataTable = CType(MyBase.Clone,aaAAACompanySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAACompanySdfDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("RegNo", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qCountryID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {MyBase.Columns("qCompanyID")}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAACompanySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAACompanySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "aaAAACompanySdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAACompanySdfRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAACompanySdf As aaAAACompanySdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAACompanySdf = CType(Me.Table,aaAAACompanySdfDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GlobalSdfViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of GlobalSdfViewRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "GlobalSdfView"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As GlobalSdfViewRow
            Get
                Return CType(Me.Rows(index),GlobalSdfViewRow)
            End Get
        End Property

        Public Function NewGlobalSdfViewRow() As GlobalSdfViewRow
            Return CType(Me.NewRow,GlobalSdfViewRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GlobalSdfViewDataTable = CType(MyBase.Clone,GlobalSdfViewDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GlobalSdfViewDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("BizDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("LstBizDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CloseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ProcessType", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("GlobalCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("GSTRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("RptPathStr", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GlobalSdfViewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GlobalSdfViewRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "GlobalSdfViewDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class GlobalSdfViewRow
        Inherits Global.System.Data.DataRow

        Private tableGlobalSdfView As GlobalSdfViewDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGlobalSdfView = CType(Me.Table,GlobalSdfViewDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class v_GlobalSequenceDataTable
        Inherits Global.System.Data.TypedTableBase(Of v_GlobalSequenceRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "v_GlobalSequence"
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As v_GlobalSequenceRow
            Get
                Return CType(Me.Rows(index),v_GlobalSequenceRow)
            End Get
        End Property

        Public Function Newv_GlobalSequenceRow() As v_GlobalSequenceRow
            Return CType(Me.NewRow,v_GlobalSequenceRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As v_GlobalSequenceDataTable = CType(MyBase.Clone,v_GlobalSequenceDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New v_GlobalSequenceDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("qCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("BizDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("EODLock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurrSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurrScriptID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurrRootScript", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurrCloseSequence", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurrCloseScriptID", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New v_GlobalSequenceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(v_GlobalSequenceRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "v_GlobalSequenceDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class v_GlobalSequenceRow
        Inherits Global.System.Data.DataRow

        Private tablev_GlobalSequence As v_GlobalSequenceDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablev_GlobalSequence = CType(Me.Table,v_GlobalSequenceDataTable)
        End Sub
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAACommonHolidaySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAACommonHolidaySdfRow)

        Private columnqComHolidayID As Global.System.Data.DataColumn

        Private columnComHolidayDesc As Global.System.Data.DataColumn

        Private columnComHolidayDate As Global.System.Data.DataColumn

        Private columnqCountryID As Global.System.Data.DataColumn

        Private columnKeyInDate As Global.System.Data.DataColumn

        Private columnKeyInBy As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAACommonHolidaySdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qComHolidayIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqComHolidayID
            End Get
        End Property

        Public ReadOnly Property ComHolidayDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComHolidayDesc
            End Get
        End Property

        Public ReadOnly Property ComHolidayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComHolidayDate
            End Get
        End Property

        Public ReadOnly Property qCountryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCountryID
            End Get
        End Property

        Public ReadOnly Property KeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInDate
            End Get
        End Property

        Public ReadOnly Property KeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInBy
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAACommonHolidaySdfRow
            Get
                Return CType(Me.Rows(index),aaAAACommonHolidaySdfRow)
            End Get
        End Property

        Public Function NewaaAAACommonHolidaySdfRow() As aaAAACommonHolidaySdfRow
            Return CType(Me.NewRow,aaAAACommonHolidaySdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAACommonHolidaySdfDataTable = CType(MyBase.Clone,aaAAACommonHolidaySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAACommonHolidaySdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqComHolidayID = MyBase.Columns("qComHolidayID")
            Me.columnComHolidayDesc = MyBase.Columns("ComHolidayDesc")
            Me.columnComHolidayDate = MyBase.Columns("ComHolidayDate")
            Me.columnqCountryID = MyBase.Columns("qCountryID")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
        End Sub

        Private Sub InitClass()
            Me.columnqComHolidayID = New Global.System.Data.DataColumn("qComHolidayID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqComHolidayID)
            Me.columnComHolidayDesc = New Global.System.Data.DataColumn("ComHolidayDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComHolidayDesc)
            Me.columnComHolidayDate = New Global.System.Data.DataColumn("ComHolidayDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComHolidayDate)
            Me.columnqCountryID = New Global.System.Data.DataColumn("qCountryID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCountryID)
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqComHolidayID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAACommonHolidaySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAACommonHolidaySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "aaAAACommonHolidaySdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAACommonHolidaySdfRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAACommonHolidaySdf As aaAAACommonHolidaySdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAACommonHolidaySdf = CType(Me.Table,aaAAACommonHolidaySdfDataTable)
        End Sub

        Public Property qComHolidayID() As String
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.qComHolidayIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.qComHolidayIDColumn) = value
            End Set
        End Property

        Public Property ComHolidayDesc() As String
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.ComHolidayDescColumn),String)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.ComHolidayDescColumn) = value
            End Set
        End Property

        Public Property ComHolidayDate() As String
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.ComHolidayDateColumn),String)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.ComHolidayDateColumn) = value
            End Set
        End Property

        Public Property qCountryID() As String
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.qCountryIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.qCountryIDColumn) = value
            End Set
        End Property

        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.KeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.KeyInDateColumn) = value
            End Set
        End Property

        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tableaaAAACommonHolidaySdf.KeyInByColumn),String)
            End Get
            Set
                Me(Me.tableaaAAACommonHolidaySdf.KeyInByColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAAHolidaySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAAHolidaySdfRow)

        Private columnqHolidayCodeID As Global.System.Data.DataColumn

        Private columnHolidayDesc As Global.System.Data.DataColumn

        Private columnqStateID As Global.System.Data.DataColumn

        Private columnHolidayDate As Global.System.Data.DataColumn

        Private columnqCountryID As Global.System.Data.DataColumn

        Private columnKeyInDate As Global.System.Data.DataColumn

        Private columnKeyInBy As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAAHolidaySdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property qHolidayCodeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqHolidayCodeID
            End Get
        End Property

        Public ReadOnly Property HolidayDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHolidayDesc
            End Get
        End Property

        Public ReadOnly Property qStateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqStateID
            End Get
        End Property

        Public ReadOnly Property HolidayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHolidayDate
            End Get
        End Property

        Public ReadOnly Property qCountryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCountryID
            End Get
        End Property

        Public ReadOnly Property KeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInDate
            End Get
        End Property

        Public ReadOnly Property KeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInBy
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAAHolidaySdfRow
            Get
                Return CType(Me.Rows(index),aaAAAHolidaySdfRow)
            End Get
        End Property

        Public Function NewaaAAAHolidaySdfRow() As aaAAAHolidaySdfRow
            Return CType(Me.NewRow,aaAAAHolidaySdfRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAAHolidaySdfDataTable = CType(MyBase.Clone,aaAAAHolidaySdfDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAAHolidaySdfDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnqHolidayCodeID = MyBase.Columns("qHolidayCodeID")
            Me.columnHolidayDesc = MyBase.Columns("HolidayDesc")
            Me.columnqStateID = MyBase.Columns("qStateID")
            Me.columnHolidayDate = MyBase.Columns("HolidayDate")
            Me.columnqCountryID = MyBase.Columns("qCountryID")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
        End Sub

        Private Sub InitClass()
            Me.columnqHolidayCodeID = New Global.System.Data.DataColumn("qHolidayCodeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqHolidayCodeID)
            Me.columnHolidayDesc = New Global.System.Data.DataColumn("HolidayDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHolidayDesc)
            Me.columnqStateID = New Global.System.Data.DataColumn("qStateID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqStateID)
            Me.columnHolidayDate = New Global.System.Data.DataColumn("HolidayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHolidayDate)
            Me.columnqCountryID = New Global.System.Data.DataColumn("qCountryID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCountryID)
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqHolidayCodeID}, true))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAAHolidaySdfRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAAHolidaySdfRow)
        End Function

        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsCommonSdf.GetTypedTableSchema(xs, "aaAAAHolidaySdfDataTable")
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAAHolidaySdfRow
        Inherits Global.System.Data.DataRow

        Private tableaaAAAHolidaySdf As aaAAAHolidaySdfDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAAHolidaySdf = CType(Me.Table,aaAAAHolidaySdfDataTable)
        End Sub

        Public Property qHolidayCodeID() As String
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.qHolidayCodeIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.qHolidayCodeIDColumn) = value
            End Set
        End Property

        Public Property HolidayDesc() As String
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.HolidayDescColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.HolidayDescColumn) = value
            End Set
        End Property

        Public Property qStateID() As String
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.qStateIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.qStateIDColumn) = value
            End Set
        End Property

        Public Property HolidayDate() As Date
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.HolidayDateColumn),Date)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.HolidayDateColumn) = value
            End Set
        End Property

        Public Property qCountryID() As String
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.qCountryIDColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.qCountryIDColumn) = value
            End Set
        End Property

        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.KeyInDateColumn),Date)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.KeyInDateColumn) = value
            End Set
        End Property

        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tableaaAAAHolidaySdf.KeyInByColumn),String)
            End Get
            Set
                Me(Me.tableaaAAAHolidaySdf.KeyInByColumn) = value
            End Set
        End Property
    End Class
End Class
