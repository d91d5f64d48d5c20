Option Strict Off
Option Explicit On

' The DataTable classes that no other piece holds.
Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spGenIncomeDistributionDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGenIncomeDistributionRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spGenIncomeDistribution"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spGenIncomeDistributionRow
            Get
                Return CType(Me.Rows(index),spGenIncomeDistributionRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewspGenIncomeDistributionRow() As spGenIncomeDistributionRow
            Return CType(Me.NewRow,spGenIncomeDistributionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGenIncomeDistributionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGenIncomeDistributionRow)
        End Function
        
    End Class
    
    Partial Public Class spResetIncomeDistributionDataTable
        Inherits Global.System.Data.TypedTableBase(Of spResetIncomeDistributionRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spResetIncomeDistribution"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spResetIncomeDistributionRow
            Get
                Return CType(Me.Rows(index),spResetIncomeDistributionRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewspResetIncomeDistributionRow() As spResetIncomeDistributionRow
            Return CType(Me.NewRow,spResetIncomeDistributionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spResetIncomeDistributionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spResetIncomeDistributionRow)
        End Function
        
    End Class
    
    Partial Public Class IncomeDistributionUnitsDataTable
        Inherits Global.System.Data.TypedTableBase(Of IncomeDistributionUnitsRow)
        
        Private columnTTLUnits As Global.System.Data.DataColumn
        
        Private columnTTLWTHUnits As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "IncomeDistributionUnits"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property TTLUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTLUnits
            End Get
        End Property
        
        Public ReadOnly Property TTLWTHUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTLWTHUnits
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As IncomeDistributionUnitsRow
            Get
                Return CType(Me.Rows(index),IncomeDistributionUnitsRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnTTLUnits = MyBase.Columns("TTLUnits")
            Me.columnTTLWTHUnits = MyBase.Columns("TTLWTHUnits")
        End Sub
        
        Private Sub InitClass()
            Me.columnTTLUnits = New Global.System.Data.DataColumn("TTLUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTLUnits)
            Me.columnTTLWTHUnits = New Global.System.Data.DataColumn("TTLWTHUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTLWTHUnits)
        End Sub
        
        Public Function NewIncomeDistributionUnitsRow() As IncomeDistributionUnitsRow
            Return CType(Me.NewRow,IncomeDistributionUnitsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IncomeDistributionUnitsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IncomeDistributionUnitsRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UnitTrnReversalViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitTrnReversalViewRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "UnitTrnReversalView"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnitTrnReversalViewRow
            Get
                Return CType(Me.Rows(index),UnitTrnReversalViewRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnqTranID.MaxLength = 19
        End Sub
        
        Public Function NewUnitTrnReversalViewRow() As UnitTrnReversalViewRow
            Return CType(Me.NewRow,UnitTrnReversalViewRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UnitTrnReversalViewRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UnitTrnReversalViewRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "UnitTrnReversalViewDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class IncomeDistMethodSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of IncomeDistMethodSdfRow)
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnDistMethod As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "IncomeDistMethodSdf"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As IncomeDistMethodSdfRow
            Get
                Return CType(Me.Rows(index),IncomeDistMethodSdfRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnDistMethod = MyBase.Columns("DistMethod")
        End Sub
        
        Private Sub InitClass()
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnDistMethod = New Global.System.Data.DataColumn("DistMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistMethod)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqAccountCode, Me.columnqFundCode}, true))
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnDistMethod.MaxLength = 5
        End Sub
        
        Public Function NewIncomeDistMethodSdfRow() As IncomeDistMethodSdfRow
            Return CType(Me.NewRow,IncomeDistMethodSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IncomeDistMethodSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IncomeDistMethodSdfRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "IncomeDistMethodSdfDataTable")
        End Function
        
    End Class
    
    Partial Public Class SettlementTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of SettlementTrnRow)
        
        Private columnqSettleID As Global.System.Data.DataColumn
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnRevDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SettlementTrn"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property qSettleIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqSettleID
            End Get
        End Property
        
        Public ReadOnly Property qTranIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqTranID
            End Get
        End Property
        
        Public ReadOnly Property AccDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccDate
            End Get
        End Property
        
        Public ReadOnly Property RevDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevDate
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SettlementTrnRow
            Get
                Return CType(Me.Rows(index),SettlementTrnRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqSettleID = MyBase.Columns("qSettleID")
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnRevDate = MyBase.Columns("RevDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnqSettleID = New Global.System.Data.DataColumn("qSettleID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSettleID)
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnRevDate = New Global.System.Data.DataColumn("RevDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqSettleID}, true))
            Me.columnqSettleID.AllowDBNull = false
            Me.columnqSettleID.Unique = true
            Me.columnqSettleID.MaxLength = 19
            Me.columnqTranID.MaxLength = 19
        End Sub
        
        Public Function NewSettlementTrnRow() As SettlementTrnRow
            Return CType(Me.NewRow,SettlementTrnRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SettlementTrnRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SettlementTrnRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UnitPricesTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitPricesTrnRow)
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnBuyPrice As Global.System.Data.DataColumn
        
        Private columnRedeemPrice As Global.System.Data.DataColumn
        
        Private columnValuePrice As Global.System.Data.DataColumn
        
        Private columnValuePrice12D As Global.System.Data.DataColumn
        
        Private columnHWM As Global.System.Data.DataColumn
        
        Private columnGrossPerfFeePrice As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "UnitPricesTrn"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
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
        
        Public ReadOnly Property ValueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDate
            End Get
        End Property
        
        Public ReadOnly Property BuyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyPrice
            End Get
        End Property
        
        Public ReadOnly Property RedeemPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRedeemPrice
            End Get
        End Property
        
        Public ReadOnly Property ValuePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValuePrice
            End Get
        End Property
        
        Public ReadOnly Property ValuePrice12DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValuePrice12D
            End Get
        End Property
        
        Public ReadOnly Property HWMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHWM
            End Get
        End Property
        
        Public ReadOnly Property GrossPerfFeePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossPerfFeePrice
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnitPricesTrnRow
            Get
                Return CType(Me.Rows(index),UnitPricesTrnRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnRedeemPrice = MyBase.Columns("RedeemPrice")
            Me.columnValuePrice = MyBase.Columns("ValuePrice")
            Me.columnValuePrice12D = MyBase.Columns("ValuePrice12D")
            Me.columnHWM = MyBase.Columns("HWM")
            Me.columnGrossPerfFeePrice = MyBase.Columns("GrossPerfFeePrice")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnRedeemPrice = New Global.System.Data.DataColumn("RedeemPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemPrice)
            Me.columnValuePrice = New Global.System.Data.DataColumn("ValuePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValuePrice)
            Me.columnValuePrice12D = New Global.System.Data.DataColumn("ValuePrice12D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValuePrice12D)
            Me.columnHWM = New Global.System.Data.DataColumn("HWM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHWM)
            Me.columnGrossPerfFeePrice = New Global.System.Data.DataColumn("GrossPerfFeePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossPerfFeePrice)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqFundCode, Me.columnValueDate}, true))
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnValueDate.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub
        
        Public Function NewUnitPricesTrnRow() As UnitPricesTrnRow
            Return CType(Me.NewRow,UnitPricesTrnRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UnitPricesTrnRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UnitPricesTrnRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "UnitPricesTrnDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_GetCurrentUnitnValueForRedeemptionDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetCurrentUnitnValueForRedeemptionRow)
        
        Private columnTotalUnits As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetCurrentUnitnValueForRedeemption"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property TotalUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalUnits
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetCurrentUnitnValueForRedeemptionRow
            Get
                Return CType(Me.Rows(index),sp_GetCurrentUnitnValueForRedeemptionRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnTotalUnits = MyBase.Columns("TotalUnits")
        End Sub
        
        Private Sub InitClass()
            Me.columnTotalUnits = New Global.System.Data.DataColumn("TotalUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalUnits)
        End Sub
        
        Public Function Newsp_GetCurrentUnitnValueForRedeemptionRow() As sp_GetCurrentUnitnValueForRedeemptionRow
            Return CType(Me.NewRow,sp_GetCurrentUnitnValueForRedeemptionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetCurrentUnitnValueForRedeemptionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetCurrentUnitnValueForRedeemptionRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "sp_GetCurrentUnitnValueForRedeemptionDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SwitchPadWrkDataTable
        Inherits Global.System.Data.TypedTableBase(Of SwitchPadWrkRow)
        
        Private columnqSwitchID As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqFundFrom As Global.System.Data.DataColumn
        
        Private columnqFundTo As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnValueDateTo As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnAccDateTo As Global.System.Data.DataColumn
        
        Private columnSettleDate As Global.System.Data.DataColumn
        
        Private columnSettleDateTo As Global.System.Data.DataColumn
        
        Private columnUnitFrom As Global.System.Data.DataColumn
        
        Private columnUnitTo As Global.System.Data.DataColumn
        
        Private columnValueFrom As Global.System.Data.DataColumn
        
        Private columnSwitchFee As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate As Global.System.Data.DataColumn
        
        Private columnBaseCommRate As Global.System.Data.DataColumn
        
        Private columnFullSwitch As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnstatusTo As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        Private columnLastCancelBy As Global.System.Data.DataColumn
        
        Private columnLastCancelDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SwitchPadWrk"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property qSwitchIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqSwitchID
            End Get
        End Property
        
        Public ReadOnly Property qAccountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAccountCode
            End Get
        End Property
        
        Public ReadOnly Property qAgentCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqAgentCode
            End Get
        End Property
        
        Public ReadOnly Property qFundFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundFrom
            End Get
        End Property
        
        Public ReadOnly Property qFundToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundTo
            End Get
        End Property
        
        Public ReadOnly Property ValueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDate
            End Get
        End Property
        
        Public ReadOnly Property ValueDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDateTo
            End Get
        End Property
        
        Public ReadOnly Property AccDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccDate
            End Get
        End Property
        
        Public ReadOnly Property AccDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccDateTo
            End Get
        End Property
        
        Public ReadOnly Property SettleDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleDate
            End Get
        End Property
        
        Public ReadOnly Property SettleDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleDateTo
            End Get
        End Property
        
        Public ReadOnly Property UnitFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitFrom
            End Get
        End Property
        
        Public ReadOnly Property UnitToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitTo
            End Get
        End Property
        
        Public ReadOnly Property ValueFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueFrom
            End Get
        End Property
        
        Public ReadOnly Property SwitchFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSwitchFee
            End Get
        End Property
        
        Public ReadOnly Property UPFrCharRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPFrCharRate
            End Get
        End Property
        
        Public ReadOnly Property BaseCommRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCommRate
            End Get
        End Property
        
        Public ReadOnly Property FullSwitchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullSwitch
            End Get
        End Property
        
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        Public ReadOnly Property statusToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatusTo
            End Get
        End Property
        
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        Public ReadOnly Property LastApprovedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedBy
            End Get
        End Property
        
        Public ReadOnly Property LastApprovedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedDate
            End Get
        End Property
        
        Public ReadOnly Property LastCancelByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastCancelBy
            End Get
        End Property
        
        Public ReadOnly Property LastCancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastCancelDate
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SwitchPadWrkRow
            Get
                Return CType(Me.Rows(index),SwitchPadWrkRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqSwitchID = MyBase.Columns("qSwitchID")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqFundFrom = MyBase.Columns("qFundFrom")
            Me.columnqFundTo = MyBase.Columns("qFundTo")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnValueDateTo = MyBase.Columns("ValueDateTo")
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnAccDateTo = MyBase.Columns("AccDateTo")
            Me.columnSettleDate = MyBase.Columns("SettleDate")
            Me.columnSettleDateTo = MyBase.Columns("SettleDateTo")
            Me.columnUnitFrom = MyBase.Columns("UnitFrom")
            Me.columnUnitTo = MyBase.Columns("UnitTo")
            Me.columnValueFrom = MyBase.Columns("ValueFrom")
            Me.columnSwitchFee = MyBase.Columns("SwitchFee")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnFullSwitch = MyBase.Columns("FullSwitch")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnstatusTo = MyBase.Columns("statusTo")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
            Me.columnLastCancelBy = MyBase.Columns("LastCancelBy")
            Me.columnLastCancelDate = MyBase.Columns("LastCancelDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnqSwitchID = New Global.System.Data.DataColumn("qSwitchID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSwitchID)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqFundFrom = New Global.System.Data.DataColumn("qFundFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundFrom)
            Me.columnqFundTo = New Global.System.Data.DataColumn("qFundTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundTo)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnValueDateTo = New Global.System.Data.DataColumn("ValueDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDateTo)
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnAccDateTo = New Global.System.Data.DataColumn("AccDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDateTo)
            Me.columnSettleDate = New Global.System.Data.DataColumn("SettleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleDate)
            Me.columnSettleDateTo = New Global.System.Data.DataColumn("SettleDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleDateTo)
            Me.columnUnitFrom = New Global.System.Data.DataColumn("UnitFrom", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitFrom)
            Me.columnUnitTo = New Global.System.Data.DataColumn("UnitTo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitTo)
            Me.columnValueFrom = New Global.System.Data.DataColumn("ValueFrom", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueFrom)
            Me.columnSwitchFee = New Global.System.Data.DataColumn("SwitchFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSwitchFee)
            Me.columnUPFrCharRate = New Global.System.Data.DataColumn("UPFrCharRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPFrCharRate)
            Me.columnBaseCommRate = New Global.System.Data.DataColumn("BaseCommRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseCommRate)
            Me.columnFullSwitch = New Global.System.Data.DataColumn("FullSwitch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullSwitch)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnstatusTo = New Global.System.Data.DataColumn("statusTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatusTo)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnLastApprovedBy = New Global.System.Data.DataColumn("LastApprovedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedBy)
            Me.columnLastApprovedDate = New Global.System.Data.DataColumn("LastApprovedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedDate)
            Me.columnLastCancelBy = New Global.System.Data.DataColumn("LastCancelBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastCancelBy)
            Me.columnLastCancelDate = New Global.System.Data.DataColumn("LastCancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastCancelDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqSwitchID}, true))
            Me.columnqSwitchID.AllowDBNull = false
            Me.columnqSwitchID.Unique = true
            Me.columnqSwitchID.MaxLength = 19
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqFundFrom.MaxLength = 15
            Me.columnqFundTo.MaxLength = 15
            Me.columnstatus.MaxLength = 3
            Me.columnstatusTo.MaxLength = 3
            Me.columnLastApprovedBy.MaxLength = 50
            Me.columnLastCancelBy.MaxLength = 50
        End Sub
        
        Public Function NewSwitchPadWrkRow() As SwitchPadWrkRow
            Return CType(Me.NewRow,SwitchPadWrkRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SwitchPadWrkRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SwitchPadWrkRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "SwitchPadWrkDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SwitchPadWrkViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of SwitchPadWrkViewRow)
        
        Private columnqSwitchID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SwitchPadWrkView"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SwitchPadWrkViewRow
            Get
                Return CType(Me.Rows(index),SwitchPadWrkViewRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqSwitchID = MyBase.Columns("qSwitchID")
        End Sub
        
        Private Sub InitClass()
            Me.columnqSwitchID = New Global.System.Data.DataColumn("qSwitchID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSwitchID)
            Me.columnqSwitchID.MaxLength = 19
        End Sub
        
        Public Function NewSwitchPadWrkViewRow() As SwitchPadWrkViewRow
            Return CType(Me.NewRow,SwitchPadWrkViewRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SwitchPadWrkViewRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SwitchPadWrkViewRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "SwitchPadWrkViewDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AgentTransbyCloseDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of AgentTransbyCloseDateRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AgentTransbyCloseDate"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AgentTransbyCloseDateRow
            Get
                Return CType(Me.Rows(index),AgentTransbyCloseDateRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnqTranID.MaxLength = 19
        End Sub
        
        Public Function NewAgentTransbyCloseDateRow() As AgentTransbyCloseDateRow
            Return CType(Me.NewRow,AgentTransbyCloseDateRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AgentTransbyCloseDateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AgentTransbyCloseDateRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "AgentTransbyCloseDateDataTable")
        End Function
        
    End Class
    
    Partial Public Class sp_GetAveragePriceDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetAveragePriceRow)
        
        Private columnTTLCost As Global.System.Data.DataColumn
        
        Private columnTTLUnits As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetAveragePrice"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property TTLCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTLCost
            End Get
        End Property
        
        Public ReadOnly Property TTLUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTLUnits
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetAveragePriceRow
            Get
                Return CType(Me.Rows(index),sp_GetAveragePriceRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnTTLCost = MyBase.Columns("TTLCost")
            Me.columnTTLUnits = MyBase.Columns("TTLUnits")
        End Sub
        
        Private Sub InitClass()
            Me.columnTTLCost = New Global.System.Data.DataColumn("TTLCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTLCost)
            Me.columnTTLUnits = New Global.System.Data.DataColumn("TTLUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTLUnits)
        End Sub
        
        Public Function Newsp_GetAveragePriceRow() As sp_GetAveragePriceRow
            Return CType(Me.NewRow,sp_GetAveragePriceRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetAveragePriceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetAveragePriceRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_GetSwitchCountDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetSwitchCountRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetSwitchCount"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetSwitchCountRow
            Get
                Return CType(Me.Rows(index),sp_GetSwitchCountRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function Newsp_GetSwitchCountRow() As sp_GetSwitchCountRow
            Return CType(Me.NewRow,sp_GetSwitchCountRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetSwitchCountRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetSwitchCountRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "sp_GetSwitchCountDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TransferPadDataTable
        Inherits Global.System.Data.TypedTableBase(Of TransferPadRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnAccountFrom As Global.System.Data.DataColumn
        
        Private columnAgentFrom As Global.System.Data.DataColumn
        
        Private columnAccountTo As Global.System.Data.DataColumn
        
        Private columnAgentTo As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        Private columnTransferFee As Global.System.Data.DataColumn
        
        Private columnFullTransfer As Global.System.Data.DataColumn
        
        Private columnExcludeCost As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        Private columnLastCancelBy As Global.System.Data.DataColumn
        
        Private columnLastCancelDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TransferPad"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property qTranIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqTranID
            End Get
        End Property
        
        Public ReadOnly Property qFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundCode
            End Get
        End Property
        
        Public ReadOnly Property AccountFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountFrom
            End Get
        End Property
        
        Public ReadOnly Property AgentFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgentFrom
            End Get
        End Property
        
        Public ReadOnly Property AccountToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountTo
            End Get
        End Property
        
        Public ReadOnly Property AgentToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgentTo
            End Get
        End Property
        
        Public ReadOnly Property ValueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDate
            End Get
        End Property
        
        Public ReadOnly Property AccDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccDate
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
        
        Public ReadOnly Property TransferFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransferFee
            End Get
        End Property
        
        Public ReadOnly Property FullTransferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullTransfer
            End Get
        End Property
        
        Public ReadOnly Property ExcludeCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcludeCost
            End Get
        End Property
        
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        Public ReadOnly Property LastApprovedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedBy
            End Get
        End Property
        
        Public ReadOnly Property LastApprovedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastApprovedDate
            End Get
        End Property
        
        Public ReadOnly Property LastCancelByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastCancelBy
            End Get
        End Property
        
        Public ReadOnly Property LastCancelDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastCancelDate
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TransferPadRow
            Get
                Return CType(Me.Rows(index),TransferPadRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnAccountFrom = MyBase.Columns("AccountFrom")
            Me.columnAgentFrom = MyBase.Columns("AgentFrom")
            Me.columnAccountTo = MyBase.Columns("AccountTo")
            Me.columnAgentTo = MyBase.Columns("AgentTo")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnTransferFee = MyBase.Columns("TransferFee")
            Me.columnFullTransfer = MyBase.Columns("FullTransfer")
            Me.columnExcludeCost = MyBase.Columns("ExcludeCost")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
            Me.columnLastCancelBy = MyBase.Columns("LastCancelBy")
            Me.columnLastCancelDate = MyBase.Columns("LastCancelDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnAccountFrom = New Global.System.Data.DataColumn("AccountFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountFrom)
            Me.columnAgentFrom = New Global.System.Data.DataColumn("AgentFrom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentFrom)
            Me.columnAccountTo = New Global.System.Data.DataColumn("AccountTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountTo)
            Me.columnAgentTo = New Global.System.Data.DataColumn("AgentTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgentTo)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnTransferFee = New Global.System.Data.DataColumn("TransferFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransferFee)
            Me.columnFullTransfer = New Global.System.Data.DataColumn("FullTransfer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFullTransfer)
            Me.columnExcludeCost = New Global.System.Data.DataColumn("ExcludeCost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcludeCost)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnLastApprovedBy = New Global.System.Data.DataColumn("LastApprovedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedBy)
            Me.columnLastApprovedDate = New Global.System.Data.DataColumn("LastApprovedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastApprovedDate)
            Me.columnLastCancelBy = New Global.System.Data.DataColumn("LastCancelBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastCancelBy)
            Me.columnLastCancelDate = New Global.System.Data.DataColumn("LastCancelDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastCancelDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqTranID}, true))
            Me.columnqTranID.AllowDBNull = false
            Me.columnqTranID.Unique = true
            Me.columnqTranID.MaxLength = 19
            Me.columnqFundCode.MaxLength = 15
            Me.columnAccountFrom.MaxLength = 15
            Me.columnAgentFrom.MaxLength = 15
            Me.columnAccountTo.MaxLength = 15
            Me.columnAgentTo.MaxLength = 15
            Me.columnstatus.MaxLength = 3
            Me.columnLastApprovedBy.MaxLength = 50
            Me.columnLastCancelBy.MaxLength = 50
        End Sub
        
        Public Function NewTransferPadRow() As TransferPadRow
            Return CType(Me.NewRow,TransferPadRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TransferPadRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TransferPadRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "TransferPadDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TransferPadViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of TransferPadViewRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TransferPadView"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TransferPadViewRow
            Get
                Return CType(Me.Rows(index),TransferPadViewRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnqTranID.MaxLength = 19
        End Sub
        
        Public Function NewTransferPadViewRow() As TransferPadViewRow
            Return CType(Me.NewRow,TransferPadViewRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TransferPadViewRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TransferPadViewRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "TransferPadViewDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EPF_LoadTransactionDataTable
        Inherits Global.System.Data.TypedTableBase(Of EPF_LoadTransactionRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "EPF_LoadTransaction"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As EPF_LoadTransactionRow
            Get
                Return CType(Me.Rows(index),EPF_LoadTransactionRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewEPF_LoadTransactionRow() As EPF_LoadTransactionRow
            Return CType(Me.NewRow,EPF_LoadTransactionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EPF_LoadTransactionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EPF_LoadTransactionRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "EPF_LoadTransactionDataTable")
        End Function
        
    End Class
    
    Partial Public Class GetEPFTrnCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of GetEPFTrnCodeRow)
        
        Private columnEPFTrnCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GetEPFTrnCode"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property EPFTrnCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEPFTrnCode
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GetEPFTrnCodeRow
            Get
                Return CType(Me.Rows(index),GetEPFTrnCodeRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnEPFTrnCode = MyBase.Columns("EPFTrnCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnEPFTrnCode = New Global.System.Data.DataColumn("EPFTrnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFTrnCode)
            Me.columnEPFTrnCode.MaxLength = 10
        End Sub
        
        Public Function NewGetEPFTrnCodeRow() As GetEPFTrnCodeRow
            Return CType(Me.NewRow,GetEPFTrnCodeRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GetEPFTrnCodeRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GetEPFTrnCodeRow)
        End Function
        
    End Class
    
    Partial Public Class sp_RollFIFOMethodDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_RollFIFOMethodRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_RollFIFOMethod"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_RollFIFOMethodRow
            Get
                Return CType(Me.Rows(index),sp_RollFIFOMethodRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function Newsp_RollFIFOMethodRow() As sp_RollFIFOMethodRow
            Return CType(Me.NewRow,sp_RollFIFOMethodRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_RollFIFOMethodRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_RollFIFOMethodRow)
        End Function
        
    End Class
    
    Partial Public Class sp_RollUnitTrnCostDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_RollUnitTrnCostRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_RollUnitTrnCost"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_RollUnitTrnCostRow
            Get
                Return CType(Me.Rows(index),sp_RollUnitTrnCostRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function Newsp_RollUnitTrnCostRow() As sp_RollUnitTrnCostRow
            Return CType(Me.NewRow,sp_RollUnitTrnCostRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_RollUnitTrnCostRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_RollUnitTrnCostRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spComplianceCheckDataTable
        Inherits Global.System.Data.TypedTableBase(Of spComplianceCheckRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spComplianceCheck"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spComplianceCheckRow
            Get
                Return CType(Me.Rows(index),spComplianceCheckRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
            ' Declared so the result reaches the WCF client under Mono, which keeps only a typed table's declared columns.
            MyBase.Columns.Add("BreachFlag", GetType(Integer))
            MyBase.Columns.Add("BreachDesc", GetType(String))
        End Sub
        
        Public Function NewspComplianceCheckRow() As spComplianceCheckRow
            Return CType(Me.NewRow,spComplianceCheckRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spComplianceCheckRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spComplianceCheckRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "spComplianceCheckDataTable")
        End Function
        
    End Class
    
    Partial Public Class spEODUpdateReInvUnitDataTable
        Inherits Global.System.Data.TypedTableBase(Of spEODUpdateReInvUnitRow)
        
        Private columnqEventID As Global.System.Data.DataColumn
        
        Private columnMsg As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spEODUpdateReInvUnit"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property qEventIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEventID
            End Get
        End Property
        
        Public ReadOnly Property MsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsg
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spEODUpdateReInvUnitRow
            Get
                Return CType(Me.Rows(index),spEODUpdateReInvUnitRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqEventID = MyBase.Columns("qEventID")
            Me.columnMsg = MyBase.Columns("Msg")
        End Sub
        
        Private Sub InitClass()
            Me.columnqEventID = New Global.System.Data.DataColumn("qEventID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventID)
            Me.columnMsg = New Global.System.Data.DataColumn("Msg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsg)
            Me.columnqEventID.MaxLength = 15
        End Sub
        
        Public Function NewspEODUpdateReInvUnitRow() As spEODUpdateReInvUnitRow
            Return CType(Me.NewRow,spEODUpdateReInvUnitRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spEODUpdateReInvUnitRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spEODUpdateReInvUnitRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spIncomeDistAccUnitsDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of spIncomeDistAccUnitsDetailsRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spIncomeDistAccUnitsDetails"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spIncomeDistAccUnitsDetailsRow
            Get
                Return CType(Me.Rows(index),spIncomeDistAccUnitsDetailsRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewspIncomeDistAccUnitsDetailsRow() As spIncomeDistAccUnitsDetailsRow
            Return CType(Me.NewRow,spIncomeDistAccUnitsDetailsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spIncomeDistAccUnitsDetailsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spIncomeDistAccUnitsDetailsRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "spIncomeDistAccUnitsDetailsDataTable")
        End Function
        
    End Class
    
    Partial Public Class spUpAccByFundHistByTranIDDataTable
        Inherits Global.System.Data.TypedTableBase(Of spUpAccByFundHistByTranIDRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spUpAccByFundHistByTranID"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spUpAccByFundHistByTranIDRow
            Get
                Return CType(Me.Rows(index),spUpAccByFundHistByTranIDRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewspUpAccByFundHistByTranIDRow() As spUpAccByFundHistByTranIDRow
            Return CType(Me.NewRow,spUpAccByFundHistByTranIDRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spUpAccByFundHistByTranIDRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spUpAccByFundHistByTranIDRow)
        End Function
        
    End Class
    
    Partial Public Class spGetReUnitisationTranIDDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGetReUnitisationTranIDRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "spGetReUnitisationTranID"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property qTranIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqTranID
            End Get
        End Property
        
        Public ReadOnly Property AccDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccDate
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As spGetReUnitisationTranIDRow
            Get
                Return CType(Me.Rows(index),spGetReUnitisationTranIDRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnAccDate = MyBase.Columns("AccDate")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnqTranID.MaxLength = 19
        End Sub
        
        Public Function NewspGetReUnitisationTranIDRow() As spGetReUnitisationTranIDRow
            Return CType(Me.NewRow,spGetReUnitisationTranIDRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spGetReUnitisationTranIDRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spGetReUnitisationTranIDRow)
        End Function
        
    End Class
    
    Partial Public Class sp_GetAccHWMDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetAccHWMRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_GetAccHWM"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_GetAccHWMRow
            Get
                Return CType(Me.Rows(index),sp_GetAccHWMRow)
            End Get
        End Property
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function Newsp_GetAccHWMRow() As sp_GetAccHWMRow
            Return CType(Me.NewRow,sp_GetAccHWMRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetAccHWMRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetAccHWMRow)
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class pGetCrCnSumbyValueDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of pGetCrCnSumbyValueDateRow)
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnAltFundCode As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnSettleDate As Global.System.Data.DataColumn
        
        Private columnUnitsBonus As Global.System.Data.DataColumn
        
        Private columnUnitsCreated As Global.System.Data.DataColumn
        
        Private columnUnitsRedeem As Global.System.Data.DataColumn
        
        Private columnDollarBonus As Global.System.Data.DataColumn
        
        Private columnDollarCreated As Global.System.Data.DataColumn
        
        Private columnDollarRedeem As Global.System.Data.DataColumn
        
        Private columnFlagUnitBonus As Global.System.Data.DataColumn
        
        Private columnUnitsReInvest As Global.System.Data.DataColumn
        
        Private columnDollarReinvest As Global.System.Data.DataColumn
        
        Private columnEqualCreditUnit As Global.System.Data.DataColumn
        
        Private columnEqualCreditAmt As Global.System.Data.DataColumn
        
        Private columnContRedeemUnit As Global.System.Data.DataColumn
        
        Private columnContRedeemAmt As Global.System.Data.DataColumn
        
        Private columnPerfFeePayableAmt As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "pGetCrCnSumbyValueDate"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As pGetCrCnSumbyValueDateRow
            Get
                Return CType(Me.Rows(index),pGetCrCnSumbyValueDateRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnAltFundCode = MyBase.Columns("AltFundCode")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnSettleDate = MyBase.Columns("SettleDate")
            Me.columnUnitsBonus = MyBase.Columns("UnitsBonus")
            Me.columnUnitsCreated = MyBase.Columns("UnitsCreated")
            Me.columnUnitsRedeem = MyBase.Columns("UnitsRedeem")
            Me.columnDollarBonus = MyBase.Columns("DollarBonus")
            Me.columnDollarCreated = MyBase.Columns("DollarCreated")
            Me.columnDollarRedeem = MyBase.Columns("DollarRedeem")
            Me.columnFlagUnitBonus = MyBase.Columns("FlagUnitBonus")
            Me.columnUnitsReInvest = MyBase.Columns("UnitsReInvest")
            Me.columnDollarReinvest = MyBase.Columns("DollarReinvest")
            Me.columnEqualCreditUnit = MyBase.Columns("EqualCreditUnit")
            Me.columnEqualCreditAmt = MyBase.Columns("EqualCreditAmt")
            Me.columnContRedeemUnit = MyBase.Columns("ContRedeemUnit")
            Me.columnContRedeemAmt = MyBase.Columns("ContRedeemAmt")
            Me.columnPerfFeePayableAmt = MyBase.Columns("PerfFeePayableAmt")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnAltFundCode = New Global.System.Data.DataColumn("AltFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltFundCode)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnSettleDate = New Global.System.Data.DataColumn("SettleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleDate)
            Me.columnUnitsBonus = New Global.System.Data.DataColumn("UnitsBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsBonus)
            Me.columnUnitsCreated = New Global.System.Data.DataColumn("UnitsCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsCreated)
            Me.columnUnitsRedeem = New Global.System.Data.DataColumn("UnitsRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsRedeem)
            Me.columnDollarBonus = New Global.System.Data.DataColumn("DollarBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarBonus)
            Me.columnDollarCreated = New Global.System.Data.DataColumn("DollarCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarCreated)
            Me.columnDollarRedeem = New Global.System.Data.DataColumn("DollarRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarRedeem)
            Me.columnFlagUnitBonus = New Global.System.Data.DataColumn("FlagUnitBonus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitBonus)
            Me.columnUnitsReInvest = New Global.System.Data.DataColumn("UnitsReInvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsReInvest)
            Me.columnDollarReinvest = New Global.System.Data.DataColumn("DollarReinvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarReinvest)
            Me.columnEqualCreditUnit = New Global.System.Data.DataColumn("EqualCreditUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditUnit)
            Me.columnEqualCreditAmt = New Global.System.Data.DataColumn("EqualCreditAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqualCreditAmt)
            Me.columnContRedeemUnit = New Global.System.Data.DataColumn("ContRedeemUnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContRedeemUnit)
            Me.columnContRedeemAmt = New Global.System.Data.DataColumn("ContRedeemAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContRedeemAmt)
            Me.columnPerfFeePayableAmt = New Global.System.Data.DataColumn("PerfFeePayableAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerfFeePayableAmt)
            Me.columnqFundCode.MaxLength = 15
            Me.columnAltFundCode.MaxLength = 15
        End Sub
        
        Public Function NewpGetCrCnSumbyValueDateRow() As pGetCrCnSumbyValueDateRow
            Return CType(Me.NewRow,pGetCrCnSumbyValueDateRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New pGetCrCnSumbyValueDateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(pGetCrCnSumbyValueDateRow)
        End Function
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "pGetCrCnSumbyValueDateDataTable")
        End Function
        
    End Class
    
End Class
