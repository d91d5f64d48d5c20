Option Strict Off
Option Explicit On

' Typed DataSet dsGeneralSDF over UNITREG (URServer/database/UNITREG.sql, section dsGeneralSDF): the
' general reference tables of GeneralService and the lookups of ClassChargesCalc, ClassProcessing,
' FendarenUtility and UtilitiesService. Only the columns the code reads or writes are typed; Fill adds the rest.

Partial Public Class dsGeneralSDF
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "dsGeneralSDF"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsGeneralSDF.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        MyBase.Tables.Add(New sp_GetBizDateDataTable())
        MyBase.Tables.Add(New ClosingDateHstDataTable())
        MyBase.Tables.Add(New sp_GetCommisionChargesRateDataTable())
        MyBase.Tables.Add(New aaAAAFileUploadOptionSdfDataTable())
        MyBase.Tables.Add(New CounterPartySdfDataTable())
        MyBase.Tables.Add(New CurrencySdfDataTable())
        MyBase.Tables.Add(New aaAAACurrencyRateSdfDataTable())
        MyBase.Tables.Add(New BenchMarkSdfDataTable())
        MyBase.Tables.Add(New CampaignSdfDataTable())
        MyBase.Tables.Add(New ChargeCodeSdfDataTable())
        MyBase.Tables.Add(New PlanSdfDataTable())
        MyBase.Tables.Add(New aaAAARunningNoPrefSdfDataTable())
        MyBase.Tables.Add(New ReportWizardSdfDataTable())
        MyBase.Tables.Add(New _EmailSettingDataTable())
        MyBase.Tables.Add(New AttributeSdfDataTable())
        MyBase.Tables.Add(New AttributeCodeSdfDataTable())
        MyBase.Tables.Add(New _EmailNotificationDataTable())
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ' The body that the generator repeats in each table's GetTypedTableSchema, written once.
    Friend Shared Function TypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsGeneralSDF(), tableTypeName)
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class sp_GetBizDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetBizDateRow)
        
        Friend columnBusinessDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetBizDate"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetBizDateRow
            Get
                Return CType(Me.Rows(index),sp_GetBizDateRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_GetBizDateDataTable = CType(MyBase.Clone,sp_GetBizDateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_GetBizDateDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnBusinessDate = MyBase.Columns("BusinessDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnBusinessDate = New Global.System.Data.DataColumn("BusinessDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusinessDate)
        End Sub
        
        Public Function Newsp_GetBizDateRow() As sp_GetBizDateRow
            Return CType(Me.NewRow,sp_GetBizDateRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetBizDateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetBizDateRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_GetBizDateRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetBizDate As sp_GetBizDateDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetBizDate = CType(Me.Table,sp_GetBizDateDataTable)
        End Sub
        
        Public Property BusinessDate() As Date
            Get
                Return CType(Me(Me.tablesp_GetBizDate.columnBusinessDate),Date)
            End Get
            Set
                Me(Me.tablesp_GetBizDate.columnBusinessDate) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class ClosingDateHstDataTable
        Inherits Global.System.Data.TypedTableBase(Of ClosingDateHstRow)
        
        Friend columnClosingDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ClosingDateHst"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.ComponentModel.Browsable(false)>  _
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
        End Sub
        
        Public Function NewClosingDateHstRow() As ClosingDateHstRow
            Return CType(Me.NewRow,ClosingDateHstRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClosingDateHstRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClosingDateHstRow)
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
                Return CType(Me(Me.tableClosingDateHst.columnClosingDate),Date)
            End Get
            Set
                Me(Me.tableClosingDateHst.columnClosingDate) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class sp_GetCommisionChargesRateDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetCommisionChargesRateRow)
        
        Friend columnUpfrontRate As Global.System.Data.DataColumn
        
        Friend columnCampaignUpfrontRate As Global.System.Data.DataColumn
        
        Friend columnCampaignCommRate As Global.System.Data.DataColumn
        
        Friend columnRedeemRate As Global.System.Data.DataColumn
        
        Friend columnChargeCode As Global.System.Data.DataColumn
        
        Friend columnErrMsg As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetCommisionChargesRate"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetCommisionChargesRateRow
            Get
                Return CType(Me.Rows(index),sp_GetCommisionChargesRateRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As sp_GetCommisionChargesRateDataTable = CType(MyBase.Clone,sp_GetCommisionChargesRateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_GetCommisionChargesRateDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnUpfrontRate = MyBase.Columns("UpfrontRate")
            Me.columnCampaignUpfrontRate = MyBase.Columns("CampaignUpfrontRate")
            Me.columnCampaignCommRate = MyBase.Columns("CampaignCommRate")
            Me.columnRedeemRate = MyBase.Columns("RedeemRate")
            Me.columnChargeCode = MyBase.Columns("ChargeCode")
            Me.columnErrMsg = MyBase.Columns("ErrMsg")
        End Sub
        
        Private Sub InitClass()
            Me.columnUpfrontRate = New Global.System.Data.DataColumn("UpfrontRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpfrontRate)
            Me.columnCampaignUpfrontRate = New Global.System.Data.DataColumn("CampaignUpfrontRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignUpfrontRate)
            Me.columnCampaignCommRate = New Global.System.Data.DataColumn("CampaignCommRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampaignCommRate)
            Me.columnRedeemRate = New Global.System.Data.DataColumn("RedeemRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemRate)
            Me.columnChargeCode = New Global.System.Data.DataColumn("ChargeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeCode)
            Me.columnErrMsg = New Global.System.Data.DataColumn("ErrMsg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrMsg)
        End Sub
        
        Public Function Newsp_GetCommisionChargesRateRow() As sp_GetCommisionChargesRateRow
            Return CType(Me.NewRow,sp_GetCommisionChargesRateRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetCommisionChargesRateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetCommisionChargesRateRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class sp_GetCommisionChargesRateRow
        Inherits Global.System.Data.DataRow
        
        Private tablesp_GetCommisionChargesRate As sp_GetCommisionChargesRateDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablesp_GetCommisionChargesRate = CType(Me.Table,sp_GetCommisionChargesRateDataTable)
        End Sub
        
        Public Property UpfrontRate() As Double
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnUpfrontRate),Double)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnUpfrontRate) = value
            End Set
        End Property
        
        Public Property CampaignUpfrontRate() As Double
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnCampaignUpfrontRate),Double)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnCampaignUpfrontRate) = value
            End Set
        End Property
        
        Public Property CampaignCommRate() As Double
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnCampaignCommRate),Double)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnCampaignCommRate) = value
            End Set
        End Property
        
        Public Property RedeemRate() As Double
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnRedeemRate),Double)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnRedeemRate) = value
            End Set
        End Property
        
        Public Property ChargeCode() As String
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnChargeCode),String)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnChargeCode) = value
            End Set
        End Property
        
        Public Property ErrMsg() As String
            Get
                Return CType(Me(Me.tablesp_GetCommisionChargesRate.columnErrMsg),String)
            End Get
            Set
                Me(Me.tablesp_GetCommisionChargesRate.columnErrMsg) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class aaAAAFileUploadOptionSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAAFileUploadOptionSdfRow)
        
        Friend columnqOptionCode As Global.System.Data.DataColumn
        
        Friend columnUploadPath As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAAFileUploadOptionSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAAFileUploadOptionSdfRow
            Get
                Return CType(Me.Rows(index),aaAAAFileUploadOptionSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAAFileUploadOptionSdfDataTable = CType(MyBase.Clone,aaAAAFileUploadOptionSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAAFileUploadOptionSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqOptionCode = MyBase.Columns("qOptionCode")
            Me.columnUploadPath = MyBase.Columns("UploadPath")
        End Sub
        
        Private Sub InitClass()
            Me.columnqOptionCode = New Global.System.Data.DataColumn("qOptionCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqOptionCode)
            Me.columnUploadPath = New Global.System.Data.DataColumn("UploadPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadPath)
        End Sub
        
        Public Function NewaaAAAFileUploadOptionSdfRow() As aaAAAFileUploadOptionSdfRow
            Return CType(Me.NewRow,aaAAAFileUploadOptionSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAAFileUploadOptionSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAAFileUploadOptionSdfRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAAFileUploadOptionSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableaaAAAFileUploadOptionSdf As aaAAAFileUploadOptionSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAAFileUploadOptionSdf = CType(Me.Table,aaAAAFileUploadOptionSdfDataTable)
        End Sub
        
        Public Property qOptionCode() As String
            Get
                Return CType(Me(Me.tableaaAAAFileUploadOptionSdf.columnqOptionCode),String)
            End Get
            Set
                Me(Me.tableaaAAAFileUploadOptionSdf.columnqOptionCode) = value
            End Set
        End Property
        
        Public Property UploadPath() As String
            Get
                Return CType(Me(Me.tableaaAAAFileUploadOptionSdf.columnUploadPath),String)
            End Get
            Set
                Me(Me.tableaaAAAFileUploadOptionSdf.columnUploadPath) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CounterPartySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of CounterPartySdfRow)
        
        Friend columnqCPCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CounterPartySdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CounterPartySdfRow
            Get
                Return CType(Me.Rows(index),CounterPartySdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CounterPartySdfDataTable = CType(MyBase.Clone,CounterPartySdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CounterPartySdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqCPCode = MyBase.Columns("qCPCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqCPCode = New Global.System.Data.DataColumn("qCPCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCPCode)
            ' Mono's WCF keeps only the declared columns of a typed table it receives: the columns the client edits are declared here and in the tables below.
            MyBase.Columns.Add("CPName", GetType(String))
        End Sub
        
        Public Function NewCounterPartySdfRow() As CounterPartySdfRow
            Return CType(Me.NewRow,CounterPartySdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CounterPartySdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CounterPartySdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "CounterPartySdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CounterPartySdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableCounterPartySdf As CounterPartySdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCounterPartySdf = CType(Me.Table,CounterPartySdfDataTable)
        End Sub
        
        Public Property qCPCode() As String
            Get
                Return CType(Me(Me.tableCounterPartySdf.columnqCPCode),String)
            End Get
            Set
                Me(Me.tableCounterPartySdf.columnqCPCode) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CurrencySdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of CurrencySdfRow)
        
        Friend columnqCurrencyCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CurrencySdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CurrencySdfRow
            Get
                Return CType(Me.Rows(index),CurrencySdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CurrencySdfDataTable = CType(MyBase.Clone,CurrencySdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CurrencySdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqCurrencyCode = MyBase.Columns("qCurrencyCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqCurrencyCode = New Global.System.Data.DataColumn("qCurrencyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCurrencyCode)
            MyBase.Columns.Add("CurrencyDesc", GetType(String))
        End Sub
        
        Public Function NewCurrencySdfRow() As CurrencySdfRow
            Return CType(Me.NewRow,CurrencySdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CurrencySdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CurrencySdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "CurrencySdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CurrencySdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableCurrencySdf As CurrencySdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCurrencySdf = CType(Me.Table,CurrencySdfDataTable)
        End Sub
        
        Public Property qCurrencyCode() As String
            Get
                Return CType(Me(Me.tableCurrencySdf.columnqCurrencyCode),String)
            End Get
            Set
                Me(Me.tableCurrencySdf.columnqCurrencyCode) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class aaAAACurrencyRateSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAACurrencyRateSdfRow)
        
        Friend columnCurrDate As Global.System.Data.DataColumn
        
        Friend columnqCommCurrency As Global.System.Data.DataColumn
        
        Friend columnqPriceCurrency As Global.System.Data.DataColumn
        
        Friend columnFXSource As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAACurrencyRateSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAACurrencyRateSdfRow
            Get
                Return CType(Me.Rows(index),aaAAACurrencyRateSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAACurrencyRateSdfDataTable = CType(MyBase.Clone,aaAAACurrencyRateSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAACurrencyRateSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCurrDate = MyBase.Columns("CurrDate")
            Me.columnqCommCurrency = MyBase.Columns("qCommCurrency")
            Me.columnqPriceCurrency = MyBase.Columns("qPriceCurrency")
            Me.columnFXSource = MyBase.Columns("FXSource")
        End Sub
        
        Private Sub InitClass()
            Me.columnCurrDate = New Global.System.Data.DataColumn("CurrDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrDate)
            Me.columnqCommCurrency = New Global.System.Data.DataColumn("qCommCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCommCurrency)
            Me.columnqPriceCurrency = New Global.System.Data.DataColumn("qPriceCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPriceCurrency)
            Me.columnFXSource = New Global.System.Data.DataColumn("FXSource", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFXSource)
            MyBase.Columns.Add("ExchangeRate", GetType(Decimal))
        End Sub
        
        Public Function NewaaAAACurrencyRateSdfRow() As aaAAACurrencyRateSdfRow
            Return CType(Me.NewRow,aaAAACurrencyRateSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAACurrencyRateSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAACurrencyRateSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "aaAAACurrencyRateSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAACurrencyRateSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableaaAAACurrencyRateSdf As aaAAACurrencyRateSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAACurrencyRateSdf = CType(Me.Table,aaAAACurrencyRateSdfDataTable)
        End Sub
        
        Public Property CurrDate() As Date
            Get
                Return CType(Me(Me.tableaaAAACurrencyRateSdf.columnCurrDate),Date)
            End Get
            Set
                Me(Me.tableaaAAACurrencyRateSdf.columnCurrDate) = value
            End Set
        End Property
        
        Public Property qCommCurrency() As String
            Get
                Return CType(Me(Me.tableaaAAACurrencyRateSdf.columnqCommCurrency),String)
            End Get
            Set
                Me(Me.tableaaAAACurrencyRateSdf.columnqCommCurrency) = value
            End Set
        End Property
        
        Public Property qPriceCurrency() As String
            Get
                Return CType(Me(Me.tableaaAAACurrencyRateSdf.columnqPriceCurrency),String)
            End Get
            Set
                Me(Me.tableaaAAACurrencyRateSdf.columnqPriceCurrency) = value
            End Set
        End Property
        
        Public Property FXSource() As Integer
            Get
                Return CType(Me(Me.tableaaAAACurrencyRateSdf.columnFXSource),Integer)
            End Get
            Set
                Me(Me.tableaaAAACurrencyRateSdf.columnFXSource) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BenchMarkSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of BenchMarkSdfRow)
        
        Friend columnqBenchmark As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BenchMarkSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BenchMarkSdfRow
            Get
                Return CType(Me.Rows(index),BenchMarkSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BenchMarkSdfDataTable = CType(MyBase.Clone,BenchMarkSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BenchMarkSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqBenchmark = MyBase.Columns("qBenchmark")
        End Sub
        
        Private Sub InitClass()
            Me.columnqBenchmark = New Global.System.Data.DataColumn("qBenchmark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqBenchmark)
            MyBase.Columns.Add("BenchmarkDesc", GetType(String))
        End Sub
        
        Public Function NewBenchMarkSdfRow() As BenchMarkSdfRow
            Return CType(Me.NewRow,BenchMarkSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BenchMarkSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BenchMarkSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "BenchMarkSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BenchMarkSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableBenchMarkSdf As BenchMarkSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBenchMarkSdf = CType(Me.Table,BenchMarkSdfDataTable)
        End Sub
        
        Public Property qBenchmark() As String
            Get
                Return CType(Me(Me.tableBenchMarkSdf.columnqBenchmark),String)
            End Get
            Set
                Me(Me.tableBenchMarkSdf.columnqBenchmark) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CampaignSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of CampaignSdfRow)
        
        Friend columnqCampaignCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CampaignSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CampaignSdfRow
            Get
                Return CType(Me.Rows(index),CampaignSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CampaignSdfDataTable = CType(MyBase.Clone,CampaignSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CampaignSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqCampaignCode = New Global.System.Data.DataColumn("qCampaignCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCampaignCode)
            MyBase.Columns.Add("CampaignDesc", GetType(String))
            MyBase.Columns.Add("qFundCode", GetType(String))
            MyBase.Columns.Add("qAgentCode", GetType(String))
            MyBase.Columns.Add("qAccountCode", GetType(String))
            MyBase.Columns.Add("StartDate", GetType(Date))
            MyBase.Columns.Add("EndDate", GetType(Date))
            MyBase.Columns.Add("CampaignUpfrontRate", GetType(Double))
            MyBase.Columns.Add("CampaignCommRate", GetType(Double))
        End Sub
        
        Public Function NewCampaignSdfRow() As CampaignSdfRow
            Return CType(Me.NewRow,CampaignSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CampaignSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CampaignSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "CampaignSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CampaignSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableCampaignSdf As CampaignSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampaignSdf = CType(Me.Table,CampaignSdfDataTable)
        End Sub
        
        Public Property qCampaignCode() As String
            Get
                Return CType(Me(Me.tableCampaignSdf.columnqCampaignCode),String)
            End Get
            Set
                Me(Me.tableCampaignSdf.columnqCampaignCode) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ChargeCodeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ChargeCodeSdfRow)
        
        Friend columnqChargeCode As Global.System.Data.DataColumn
        
        Friend columnCalcBasis As Global.System.Data.DataColumn
        
        Friend columnThresholdAmt1 As Global.System.Data.DataColumn
        
        Friend columnThresholdAmt2 As Global.System.Data.DataColumn
        
        Friend columnThresholdAmt3 As Global.System.Data.DataColumn
        
        Friend columnThresholdAmt4 As Global.System.Data.DataColumn
        
        Friend columnChargeRate1 As Global.System.Data.DataColumn
        
        Friend columnChargeRate2 As Global.System.Data.DataColumn
        
        Friend columnChargeRate3 As Global.System.Data.DataColumn
        
        Friend columnChargeRate4 As Global.System.Data.DataColumn
        
        Friend columnFixAmt1 As Global.System.Data.DataColumn
        
        Friend columnFixAmt2 As Global.System.Data.DataColumn
        
        Friend columnFixAmt3 As Global.System.Data.DataColumn
        
        Friend columnFixAmt4 As Global.System.Data.DataColumn
        
        Friend columnMaximum As Global.System.Data.DataColumn
        
        Friend columnMinimum As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ChargeCodeSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChargeCodeSdfRow
            Get
                Return CType(Me.Rows(index),ChargeCodeSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChargeCodeSdfDataTable = CType(MyBase.Clone,ChargeCodeSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChargeCodeSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqChargeCode = MyBase.Columns("qChargeCode")
            Me.columnCalcBasis = MyBase.Columns("CalcBasis")
            Me.columnThresholdAmt1 = MyBase.Columns("ThresholdAmt1")
            Me.columnThresholdAmt2 = MyBase.Columns("ThresholdAmt2")
            Me.columnThresholdAmt3 = MyBase.Columns("ThresholdAmt3")
            Me.columnThresholdAmt4 = MyBase.Columns("ThresholdAmt4")
            Me.columnChargeRate1 = MyBase.Columns("ChargeRate1")
            Me.columnChargeRate2 = MyBase.Columns("ChargeRate2")
            Me.columnChargeRate3 = MyBase.Columns("ChargeRate3")
            Me.columnChargeRate4 = MyBase.Columns("ChargeRate4")
            Me.columnFixAmt1 = MyBase.Columns("FixAmt1")
            Me.columnFixAmt2 = MyBase.Columns("FixAmt2")
            Me.columnFixAmt3 = MyBase.Columns("FixAmt3")
            Me.columnFixAmt4 = MyBase.Columns("FixAmt4")
            Me.columnMaximum = MyBase.Columns("Maximum")
            Me.columnMinimum = MyBase.Columns("Minimum")
        End Sub
        
        Private Sub InitClass()
            Me.columnqChargeCode = New Global.System.Data.DataColumn("qChargeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqChargeCode)
            Me.columnCalcBasis = New Global.System.Data.DataColumn("CalcBasis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcBasis)
            Me.columnThresholdAmt1 = New Global.System.Data.DataColumn("ThresholdAmt1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThresholdAmt1)
            Me.columnThresholdAmt2 = New Global.System.Data.DataColumn("ThresholdAmt2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThresholdAmt2)
            Me.columnThresholdAmt3 = New Global.System.Data.DataColumn("ThresholdAmt3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThresholdAmt3)
            Me.columnThresholdAmt4 = New Global.System.Data.DataColumn("ThresholdAmt4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThresholdAmt4)
            Me.columnChargeRate1 = New Global.System.Data.DataColumn("ChargeRate1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeRate1)
            Me.columnChargeRate2 = New Global.System.Data.DataColumn("ChargeRate2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeRate2)
            Me.columnChargeRate3 = New Global.System.Data.DataColumn("ChargeRate3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeRate3)
            Me.columnChargeRate4 = New Global.System.Data.DataColumn("ChargeRate4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeRate4)
            Me.columnFixAmt1 = New Global.System.Data.DataColumn("FixAmt1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixAmt1)
            Me.columnFixAmt2 = New Global.System.Data.DataColumn("FixAmt2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixAmt2)
            Me.columnFixAmt3 = New Global.System.Data.DataColumn("FixAmt3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixAmt3)
            Me.columnFixAmt4 = New Global.System.Data.DataColumn("FixAmt4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixAmt4)
            Me.columnMaximum = New Global.System.Data.DataColumn("Maximum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaximum)
            Me.columnMinimum = New Global.System.Data.DataColumn("Minimum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinimum)
            MyBase.Columns.Add("ChargeDesc", GetType(String))
        End Sub
        
        Public Function NewChargeCodeSdfRow() As ChargeCodeSdfRow
            Return CType(Me.NewRow,ChargeCodeSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChargeCodeSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChargeCodeSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "ChargeCodeSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ChargeCodeSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableChargeCodeSdf As ChargeCodeSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChargeCodeSdf = CType(Me.Table,ChargeCodeSdfDataTable)
        End Sub
        
        Public Property qChargeCode() As String
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnqChargeCode),String)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnqChargeCode) = value
            End Set
        End Property
        
        Public Property CalcBasis() As String
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnCalcBasis),String)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnCalcBasis) = value
            End Set
        End Property
        
        Public Property ThresholdAmt1() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnThresholdAmt1),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnThresholdAmt1) = value
            End Set
        End Property
        
        Public Property ThresholdAmt2() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnThresholdAmt2),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnThresholdAmt2) = value
            End Set
        End Property
        
        Public Property ThresholdAmt3() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnThresholdAmt3),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnThresholdAmt3) = value
            End Set
        End Property
        
        Public Property ThresholdAmt4() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnThresholdAmt4),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnThresholdAmt4) = value
            End Set
        End Property
        
        Public Property ChargeRate1() As Double
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnChargeRate1),Double)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnChargeRate1) = value
            End Set
        End Property
        
        Public Property ChargeRate2() As Double
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnChargeRate2),Double)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnChargeRate2) = value
            End Set
        End Property
        
        Public Property ChargeRate3() As Double
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnChargeRate3),Double)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnChargeRate3) = value
            End Set
        End Property
        
        Public Property ChargeRate4() As Double
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnChargeRate4),Double)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnChargeRate4) = value
            End Set
        End Property
        
        Public Property FixAmt1() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnFixAmt1),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnFixAmt1) = value
            End Set
        End Property
        
        Public Property FixAmt2() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnFixAmt2),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnFixAmt2) = value
            End Set
        End Property
        
        Public Property FixAmt3() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnFixAmt3),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnFixAmt3) = value
            End Set
        End Property
        
        Public Property FixAmt4() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnFixAmt4),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnFixAmt4) = value
            End Set
        End Property
        
        Public Property Maximum() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnMaximum),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnMaximum) = value
            End Set
        End Property
        
        Public Property Minimum() As Decimal
            Get
                Return CType(Me(Me.tableChargeCodeSdf.columnMinimum),Decimal)
            End Get
            Set
                Me(Me.tableChargeCodeSdf.columnMinimum) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PlanSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of PlanSdfRow)
        
        Friend columnqPlanCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PlanSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PlanSdfRow
            Get
                Return CType(Me.Rows(index),PlanSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlanSdfDataTable = CType(MyBase.Clone,PlanSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlanSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqPlanCode = New Global.System.Data.DataColumn("qPlanCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPlanCode)
            MyBase.Columns.Add("PlanDesc", GetType(String))
        End Sub
        
        Public Function NewPlanSdfRow() As PlanSdfRow
            Return CType(Me.NewRow,PlanSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlanSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlanSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "PlanSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PlanSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tablePlanSdf As PlanSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlanSdf = CType(Me.Table,PlanSdfDataTable)
        End Sub
        
        Public Property qPlanCode() As String
            Get
                Return CType(Me(Me.tablePlanSdf.columnqPlanCode),String)
            End Get
            Set
                Me(Me.tablePlanSdf.columnqPlanCode) = value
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
        
        Friend columnqPrefix As Global.System.Data.DataColumn
        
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
        
        <Global.System.ComponentModel.Browsable(false)>  _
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
        End Sub
        
        Private Sub InitClass()
            Me.columnqPrefix = New Global.System.Data.DataColumn("qPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPrefix)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("PrefixSep", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ResetByYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("FinYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("NoOfYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ResetByMth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("FinMth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CurRunNo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("RunNoLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element))
        End Sub
        
        Public Function NewaaAAARunningNoPrefSdfRow() As aaAAARunningNoPrefSdfRow
            Return CType(Me.NewRow,aaAAARunningNoPrefSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAARunningNoPrefSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAARunningNoPrefSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "aaAAARunningNoPrefSdfDataTable")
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
                Return CType(Me(Me.tableaaAAARunningNoPrefSdf.columnqPrefix),String)
            End Get
            Set
                Me(Me.tableaaAAARunningNoPrefSdf.columnqPrefix) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReportWizardSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReportWizardSdfRow)
        
        Friend columnqRepID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ReportWizardSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReportWizardSdfRow
            Get
                Return CType(Me.Rows(index),ReportWizardSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportWizardSdfDataTable = CType(MyBase.Clone,ReportWizardSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportWizardSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqRepID = MyBase.Columns("qRepID")
        End Sub
        
        Private Sub InitClass()
            Me.columnqRepID = New Global.System.Data.DataColumn("qRepID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqRepID)
            MyBase.Columns.Add("qRepGrp", GetType(String))
            MyBase.Columns.Add("RepName", GetType(String))
            MyBase.Columns.Add("RepFileName", GetType(String))
            MyBase.Columns.Add("ReportType", GetType(String))
            MyBase.Columns.Add("SeqNo", GetType(Integer))
        End Sub
        
        Public Function NewReportWizardSdfRow() As ReportWizardSdfRow
            Return CType(Me.NewRow,ReportWizardSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportWizardSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportWizardSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "ReportWizardSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReportWizardSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableReportWizardSdf As ReportWizardSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReportWizardSdf = CType(Me.Table,ReportWizardSdfDataTable)
        End Sub
        
        Public Property qRepID() As String
            Get
                Return CType(Me(Me.tableReportWizardSdf.columnqRepID),String)
            End Get
            Set
                Me(Me.tableReportWizardSdf.columnqRepID) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _EmailSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of _EmailSettingRow)
        
        Friend columnqEmailSettingID As Global.System.Data.DataColumn
        
        Friend columnEmailAddress As Global.System.Data.DataColumn
        
        Friend columnEmailUser As Global.System.Data.DataColumn
        
        Friend columnEmailPassword As Global.System.Data.DataColumn
        
        Friend columnEmailHost As Global.System.Data.DataColumn
        
        Friend columnEmailPort As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "_EmailSetting"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As _EmailSettingRow
            Get
                Return CType(Me.Rows(index),_EmailSettingRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _EmailSettingDataTable = CType(MyBase.Clone,_EmailSettingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _EmailSettingDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqEmailSettingID = MyBase.Columns("qEmailSettingID")
            Me.columnEmailAddress = MyBase.Columns("EmailAddress")
            Me.columnEmailUser = MyBase.Columns("EmailUser")
            Me.columnEmailPassword = MyBase.Columns("EmailPassword")
            Me.columnEmailHost = MyBase.Columns("EmailHost")
            Me.columnEmailPort = MyBase.Columns("EmailPort")
        End Sub
        
        Private Sub InitClass()
            Me.columnqEmailSettingID = New Global.System.Data.DataColumn("qEmailSettingID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEmailSettingID)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnEmailUser = New Global.System.Data.DataColumn("EmailUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailUser)
            Me.columnEmailPassword = New Global.System.Data.DataColumn("EmailPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailPassword)
            Me.columnEmailHost = New Global.System.Data.DataColumn("EmailHost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailHost)
            Me.columnEmailPort = New Global.System.Data.DataColumn("EmailPort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailPort)
        End Sub
        
        Public Function New_EmailSettingRow() As _EmailSettingRow
            Return CType(Me.NewRow,_EmailSettingRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _EmailSettingRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_EmailSettingRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "_EmailSettingDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _EmailSettingRow
        Inherits Global.System.Data.DataRow
        
        Private table_EmailSetting As _EmailSettingDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_EmailSetting = CType(Me.Table,_EmailSettingDataTable)
        End Sub
        
        Public Property qEmailSettingID() As String
            Get
                Return CType(Me(Me.table_EmailSetting.columnqEmailSettingID),String)
            End Get
            Set
                Me(Me.table_EmailSetting.columnqEmailSettingID) = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return CType(Me(Me.table_EmailSetting.columnEmailAddress),String)
            End Get
            Set
                Me(Me.table_EmailSetting.columnEmailAddress) = value
            End Set
        End Property
        
        Public Property EmailUser() As String
            Get
                Return CType(Me(Me.table_EmailSetting.columnEmailUser),String)
            End Get
            Set
                Me(Me.table_EmailSetting.columnEmailUser) = value
            End Set
        End Property
        
        Public Property EmailPassword() As String
            Get
                Return CType(Me(Me.table_EmailSetting.columnEmailPassword),String)
            End Get
            Set
                Me(Me.table_EmailSetting.columnEmailPassword) = value
            End Set
        End Property
        
        Public Property EmailHost() As String
            Get
                Return CType(Me(Me.table_EmailSetting.columnEmailHost),String)
            End Get
            Set
                Me(Me.table_EmailSetting.columnEmailHost) = value
            End Set
        End Property
        
        Public Property EmailPort() As Integer
            Get
                Return CType(Me(Me.table_EmailSetting.columnEmailPort),Integer)
            End Get
            Set
                Me(Me.table_EmailSetting.columnEmailPort) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AttributeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttributeSdfRow)
        
        Friend columnqAttributeCode As Global.System.Data.DataColumn
        
        Friend columnqAttribute As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AttributeSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AttributeSdfRow
            Get
                Return CType(Me.Rows(index),AttributeSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttributeSdfDataTable = CType(MyBase.Clone,AttributeSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttributeSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqAttributeCode = MyBase.Columns("qAttributeCode")
            Me.columnqAttribute = MyBase.Columns("qAttribute")
        End Sub
        
        Private Sub InitClass()
            Me.columnqAttributeCode = New Global.System.Data.DataColumn("qAttributeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAttributeCode)
            Me.columnqAttribute = New Global.System.Data.DataColumn("qAttribute", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAttribute)
            MyBase.Columns.Add("AttributeDesc", GetType(String))
        End Sub
        
        Public Function NewAttributeSdfRow() As AttributeSdfRow
            Return CType(Me.NewRow,AttributeSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AttributeSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AttributeSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "AttributeSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AttributeSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttributeSdf As AttributeSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttributeSdf = CType(Me.Table,AttributeSdfDataTable)
        End Sub
        
        Public Property qAttributeCode() As String
            Get
                Return CType(Me(Me.tableAttributeSdf.columnqAttributeCode),String)
            End Get
            Set
                Me(Me.tableAttributeSdf.columnqAttributeCode) = value
            End Set
        End Property
        
        Public Property qAttribute() As String
            Get
                Return CType(Me(Me.tableAttributeSdf.columnqAttribute),String)
            End Get
            Set
                Me(Me.tableAttributeSdf.columnqAttribute) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AttributeCodeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttributeCodeSdfRow)
        
        Friend columnqAttributeCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AttributeCodeSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AttributeCodeSdfRow
            Get
                Return CType(Me.Rows(index),AttributeCodeSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttributeCodeSdfDataTable = CType(MyBase.Clone,AttributeCodeSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttributeCodeSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqAttributeCode = MyBase.Columns("qAttributeCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqAttributeCode = New Global.System.Data.DataColumn("qAttributeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAttributeCode)
            MyBase.Columns.Add("AttributeCodeDesc", GetType(String))
        End Sub
        
        Public Function NewAttributeCodeSdfRow() As AttributeCodeSdfRow
            Return CType(Me.NewRow,AttributeCodeSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AttributeCodeSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AttributeCodeSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "AttributeCodeSdfDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AttributeCodeSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttributeCodeSdf As AttributeCodeSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttributeCodeSdf = CType(Me.Table,AttributeCodeSdfDataTable)
        End Sub
        
        Public Property qAttributeCode() As String
            Get
                Return CType(Me(Me.tableAttributeCodeSdf.columnqAttributeCode),String)
            End Get
            Set
                Me(Me.tableAttributeCodeSdf.columnqAttributeCode) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class _EmailNotificationDataTable
        Inherits Global.System.Data.TypedTableBase(Of _EmailNotificationRow)
        
        Friend columnGroupIdentifier As Global.System.Data.DataColumn
        
        Friend columnEmailTo As Global.System.Data.DataColumn
        
        Friend columnEmailCc As Global.System.Data.DataColumn
        
        Friend columnEmailSubject As Global.System.Data.DataColumn
        
        Friend columnEmailBody As Global.System.Data.DataColumn
        
        Friend columnStatus As Global.System.Data.DataColumn
        
        Friend columnStatusReason As Global.System.Data.DataColumn
        
        Friend columnMsgId As Global.System.Data.DataColumn
        
        Friend columnLastKeyInDate As Global.System.Data.DataColumn
        
        Friend columnLastKeyInBy As Global.System.Data.DataColumn
        
        Friend columnReportType As Global.System.Data.DataColumn
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Friend columnAttachment As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "_EmailNotification"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As _EmailNotificationRow
            Get
                Return CType(Me.Rows(index),_EmailNotificationRow)
            End Get
        End Property
        
        Public Overloads Sub Add_EmailNotificationRow(ByVal row As _EmailNotificationRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _EmailNotificationDataTable = CType(MyBase.Clone,_EmailNotificationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _EmailNotificationDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnGroupIdentifier = MyBase.Columns("GroupIdentifier")
            Me.columnEmailTo = MyBase.Columns("EmailTo")
            Me.columnEmailCc = MyBase.Columns("EmailCc")
            Me.columnEmailSubject = MyBase.Columns("EmailSubject")
            Me.columnEmailBody = MyBase.Columns("EmailBody")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnStatusReason = MyBase.Columns("StatusReason")
            Me.columnMsgId = MyBase.Columns("MsgId")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnReportType = MyBase.Columns("ReportType")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnAttachment = MyBase.Columns("Attachment")
        End Sub
        
        Private Sub InitClass()
            Me.columnGroupIdentifier = New Global.System.Data.DataColumn("GroupIdentifier", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupIdentifier)
            Me.columnEmailTo = New Global.System.Data.DataColumn("EmailTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailTo)
            Me.columnEmailCc = New Global.System.Data.DataColumn("EmailCc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailCc)
            Me.columnEmailSubject = New Global.System.Data.DataColumn("EmailSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailSubject)
            Me.columnEmailBody = New Global.System.Data.DataColumn("EmailBody", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailBody)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnStatusReason = New Global.System.Data.DataColumn("StatusReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatusReason)
            Me.columnMsgId = New Global.System.Data.DataColumn("MsgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsgId)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnReportType = New Global.System.Data.DataColumn("ReportType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportType)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnAttachment = New Global.System.Data.DataColumn("Attachment", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttachment)
        End Sub
        
        Public Function New_EmailNotificationRow() As _EmailNotificationRow
            Return CType(Me.NewRow,_EmailNotificationRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _EmailNotificationRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_EmailNotificationRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsGeneralSDF.TypedTableSchema(xs, "_EmailNotificationDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class _EmailNotificationRow
        Inherits Global.System.Data.DataRow
        
        Private table_EmailNotification As _EmailNotificationDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table_EmailNotification = CType(Me.Table,_EmailNotificationDataTable)
        End Sub
        
        Public Property GroupIdentifier() As Global.System.Guid
            Get
                Return CType(Me(Me.table_EmailNotification.columnGroupIdentifier),Global.System.Guid)
            End Get
            Set
                Me(Me.table_EmailNotification.columnGroupIdentifier) = value
            End Set
        End Property
        
        Public Property EmailTo() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnEmailTo),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnEmailTo) = value
            End Set
        End Property
        
        Public Property EmailCc() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnEmailCc),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnEmailCc) = value
            End Set
        End Property
        
        Public Property EmailSubject() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnEmailSubject),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnEmailSubject) = value
            End Set
        End Property
        
        Public Property EmailBody() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnEmailBody),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnEmailBody) = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnStatus),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnStatus) = value
            End Set
        End Property
        
        Public Property StatusReason() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnStatusReason),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnStatusReason) = value
            End Set
        End Property
        
        Public Property MsgId() As String
            Get
                If Me.IsMsgIdNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.table_EmailNotification.columnMsgId),String)
                End If
            End Get
            Set
                Me(Me.table_EmailNotification.columnMsgId) = value
            End Set
        End Property
        
        Public Property LastKeyInDate() As Date
            Get
                Return CType(Me(Me.table_EmailNotification.columnLastKeyInDate),Date)
            End Get
            Set
                Me(Me.table_EmailNotification.columnLastKeyInDate) = value
            End Set
        End Property
        
        Public Property LastKeyInBy() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnLastKeyInBy),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnLastKeyInBy) = value
            End Set
        End Property
        
        Public Property ReportType() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnReportType),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnReportType) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.table_EmailNotification.columnqFundCode),String)
            End Get
            Set
                Me(Me.table_EmailNotification.columnqFundCode) = value
            End Set
        End Property
        
        Public Property Attachment() As Byte()
            Get
                Return CType(Me(Me.table_EmailNotification.columnAttachment),Byte())
            End Get
            Set
                Me(Me.table_EmailNotification.columnAttachment) = value
            End Set
        End Property
        
        Public Function IsMsgIdNull() As Boolean
            Return Me.IsNull(Me.table_EmailNotification.columnMsgId)
        End Function
    End Class
    
End Class
