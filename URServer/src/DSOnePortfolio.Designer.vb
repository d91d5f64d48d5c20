Option Strict Off
Option Explicit On

' Typed DataSet over the OnePortfolio database (stubs/OnePortfolio/OnePort.sql), with the tables and columns
' that ClassTransaction uses. BoAAAUPricingTrnTableAdapter is in DSOnePortfolioTableAdapters/.

Partial Public Class DSOnePortfolio
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "DSOnePortfolio"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSOnePortfolio.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        MyBase.Tables.Add(New BoAAAUPricingTrnDataTable())
        MyBase.Tables.Add(New BoAAAUPricingInputTrnDataTable())
        MyBase.Tables.Add(New BoAAAUPricingInputTrnSettleDateDataTable())
        MyBase.Tables.Add(New BoAAAUPricingInputTrnPerfEqualDataTable())
        MyBase.Tables.Add(New _SettingDataTable())
        MyBase.Tables.Add(New aaAAAFundSdfDataTable())
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BoAAAUPricingTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of BoAAAUPricingTrnRow)
        
        Friend columnqValDate As Global.System.Data.DataColumn
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Friend columnBuyPrice As Global.System.Data.DataColumn
        
        Friend columnSellPrice As Global.System.Data.DataColumn
        
        Friend columnValPrice As Global.System.Data.DataColumn
        
        Friend columnGrossPerfFeePrice As Global.System.Data.DataColumn
        
        Friend columnHWM As Global.System.Data.DataColumn
        
        Friend columnUnitCreationMethod As Global.System.Data.DataColumn
        
        Friend columnCloseFlag As Global.System.Data.DataColumn
        
        Friend columnOvrPerfFeeC As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BoAAAUPricingTrn"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BoAAAUPricingTrnRow
            Get
                Return CType(Me.Rows(index),BoAAAUPricingTrnRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BoAAAUPricingTrnDataTable = CType(MyBase.Clone,BoAAAUPricingTrnDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BoAAAUPricingTrnDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqValDate = MyBase.Columns("qValDate")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
            Me.columnValPrice = MyBase.Columns("ValPrice")
            Me.columnGrossPerfFeePrice = MyBase.Columns("GrossPerfFeePrice")
            Me.columnHWM = MyBase.Columns("HWM")
            Me.columnUnitCreationMethod = MyBase.Columns("UnitCreationMethod")
            Me.columnCloseFlag = MyBase.Columns("CloseFlag")
            Me.columnOvrPerfFeeC = MyBase.Columns("OvrPerfFeeC")
        End Sub
        
        Private Sub InitClass()
            Me.columnqValDate = New Global.System.Data.DataColumn("qValDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqValDate)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
            Me.columnValPrice = New Global.System.Data.DataColumn("ValPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValPrice)
            Me.columnGrossPerfFeePrice = New Global.System.Data.DataColumn("GrossPerfFeePrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossPerfFeePrice)
            Me.columnHWM = New Global.System.Data.DataColumn("HWM", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHWM)
            Me.columnUnitCreationMethod = New Global.System.Data.DataColumn("UnitCreationMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCreationMethod)
            Me.columnCloseFlag = New Global.System.Data.DataColumn("CloseFlag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloseFlag)
            Me.columnOvrPerfFeeC = New Global.System.Data.DataColumn("OvrPerfFeeC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOvrPerfFeeC)
        End Sub
        
        Public Function NewBoAAAUPricingTrnRow() As BoAAAUPricingTrnRow
            Return CType(Me.NewRow,BoAAAUPricingTrnRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BoAAAUPricingTrnRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BoAAAUPricingTrnRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BoAAAUPricingTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tableBoAAAUPricingTrn As BoAAAUPricingTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBoAAAUPricingTrn = CType(Me.Table,BoAAAUPricingTrnDataTable)
        End Sub
        
        Public Property qValDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnqValDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnqValDate) = value
            End Set
        End Property
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnqFundCode),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnqFundCode) = value
            End Set
        End Property
        
        Public Property BuyPrice() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnBuyPrice),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnBuyPrice) = value
            End Set
        End Property
        
        Public Property SellPrice() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnSellPrice),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnSellPrice) = value
            End Set
        End Property
        
        Public Property ValPrice() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnValPrice),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnValPrice) = value
            End Set
        End Property
        
        Public Property GrossPerfFeePrice() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnGrossPerfFeePrice),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnGrossPerfFeePrice) = value
            End Set
        End Property
        
        Public Property HWM() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnHWM),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnHWM) = value
            End Set
        End Property
        
        Public Property UnitCreationMethod() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnUnitCreationMethod),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnUnitCreationMethod) = value
            End Set
        End Property
        
        Public Property CloseFlag() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnCloseFlag),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnCloseFlag) = value
            End Set
        End Property
        
        Public Property OvrPerfFeeC() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingTrn.columnOvrPerfFeeC),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingTrn.columnOvrPerfFeeC) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of BoAAAUPricingInputTrnRow)
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Friend columnqValDate As Global.System.Data.DataColumn
        
        Friend columnFlagUnitBonus As Global.System.Data.DataColumn
        
        Friend columnFlagUnitOnly As Global.System.Data.DataColumn
        
        Friend columnUnitsBonus As Global.System.Data.DataColumn
        
        Friend columnUnitsCreated As Global.System.Data.DataColumn
        
        Friend columnUnitsReInvest As Global.System.Data.DataColumn
        
        Friend columnUnitsRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarBonus As Global.System.Data.DataColumn
        
        Friend columnDollarCreated As Global.System.Data.DataColumn
        
        Friend columnDollarRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarReinvest As Global.System.Data.DataColumn
        
        Friend columnKeyInDate As Global.System.Data.DataColumn
        
        Friend columnKeyInBy As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BoAAAUPricingInputTrn"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BoAAAUPricingInputTrnRow
            Get
                Return CType(Me.Rows(index),BoAAAUPricingInputTrnRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BoAAAUPricingInputTrnDataTable = CType(MyBase.Clone,BoAAAUPricingInputTrnDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BoAAAUPricingInputTrnDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqValDate = MyBase.Columns("qValDate")
            Me.columnFlagUnitBonus = MyBase.Columns("FlagUnitBonus")
            Me.columnFlagUnitOnly = MyBase.Columns("FlagUnitOnly")
            Me.columnUnitsBonus = MyBase.Columns("UnitsBonus")
            Me.columnUnitsCreated = MyBase.Columns("UnitsCreated")
            Me.columnUnitsReInvest = MyBase.Columns("UnitsReInvest")
            Me.columnUnitsRedeem = MyBase.Columns("UnitsRedeem")
            Me.columnDollarBonus = MyBase.Columns("DollarBonus")
            Me.columnDollarCreated = MyBase.Columns("DollarCreated")
            Me.columnDollarRedeem = MyBase.Columns("DollarRedeem")
            Me.columnDollarReinvest = MyBase.Columns("DollarReinvest")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqValDate = New Global.System.Data.DataColumn("qValDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqValDate)
            Me.columnFlagUnitBonus = New Global.System.Data.DataColumn("FlagUnitBonus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitBonus)
            Me.columnFlagUnitOnly = New Global.System.Data.DataColumn("FlagUnitOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitOnly)
            Me.columnUnitsBonus = New Global.System.Data.DataColumn("UnitsBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsBonus)
            Me.columnUnitsCreated = New Global.System.Data.DataColumn("UnitsCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsCreated)
            Me.columnUnitsReInvest = New Global.System.Data.DataColumn("UnitsReInvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsReInvest)
            Me.columnUnitsRedeem = New Global.System.Data.DataColumn("UnitsRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsRedeem)
            Me.columnDollarBonus = New Global.System.Data.DataColumn("DollarBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarBonus)
            Me.columnDollarCreated = New Global.System.Data.DataColumn("DollarCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarCreated)
            Me.columnDollarRedeem = New Global.System.Data.DataColumn("DollarRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarRedeem)
            Me.columnDollarReinvest = New Global.System.Data.DataColumn("DollarReinvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarReinvest)
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
        End Sub
        
        Public Function NewBoAAAUPricingInputTrnRow() As BoAAAUPricingInputTrnRow
            Return CType(Me.NewRow,BoAAAUPricingInputTrnRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BoAAAUPricingInputTrnRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BoAAAUPricingInputTrnRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnRow
        Inherits Global.System.Data.DataRow
        
        Private tableBoAAAUPricingInputTrn As BoAAAUPricingInputTrnDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBoAAAUPricingInputTrn = CType(Me.Table,BoAAAUPricingInputTrnDataTable)
        End Sub
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnqFundCode),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnqFundCode) = value
            End Set
        End Property
        
        Public Property qValDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnqValDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnqValDate) = value
            End Set
        End Property
        
        Public Property FlagUnitBonus() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnFlagUnitBonus),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnFlagUnitBonus) = value
            End Set
        End Property
        
        Public Property FlagUnitOnly() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnFlagUnitOnly),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnFlagUnitOnly) = value
            End Set
        End Property
        
        Public Property UnitsBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnUnitsBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnUnitsBonus) = value
            End Set
        End Property
        
        Public Property UnitsCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnUnitsCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnUnitsCreated) = value
            End Set
        End Property
        
        Public Property UnitsReInvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnUnitsReInvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnUnitsReInvest) = value
            End Set
        End Property
        
        Public Property UnitsRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnUnitsRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnUnitsRedeem) = value
            End Set
        End Property
        
        Public Property DollarBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnDollarBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnDollarBonus) = value
            End Set
        End Property
        
        Public Property DollarCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnDollarCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnDollarCreated) = value
            End Set
        End Property
        
        Public Property DollarRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnDollarRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnDollarRedeem) = value
            End Set
        End Property
        
        Public Property DollarReinvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnDollarReinvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnDollarReinvest) = value
            End Set
        End Property
        
        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnKeyInDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnKeyInDate) = value
            End Set
        End Property
        
        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrn.columnKeyInBy),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrn.columnKeyInBy) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnSettleDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of BoAAAUPricingInputTrnSettleDateRow)
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Friend columnqValDate As Global.System.Data.DataColumn
        
        Friend columnSettleDate As Global.System.Data.DataColumn
        
        Friend columnFlagUnitBonus As Global.System.Data.DataColumn
        
        Friend columnFlagUnitOnly As Global.System.Data.DataColumn
        
        Friend columnUnitsBonus As Global.System.Data.DataColumn
        
        Friend columnUnitsCreated As Global.System.Data.DataColumn
        
        Friend columnUnitsReInvest As Global.System.Data.DataColumn
        
        Friend columnUnitsRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarBonus As Global.System.Data.DataColumn
        
        Friend columnDollarCreated As Global.System.Data.DataColumn
        
        Friend columnDollarRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarReinvest As Global.System.Data.DataColumn
        
        Friend columnKeyInDate As Global.System.Data.DataColumn
        
        Friend columnKeyInBy As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BoAAAUPricingInputTrnSettleDate"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BoAAAUPricingInputTrnSettleDateRow
            Get
                Return CType(Me.Rows(index),BoAAAUPricingInputTrnSettleDateRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BoAAAUPricingInputTrnSettleDateDataTable = CType(MyBase.Clone,BoAAAUPricingInputTrnSettleDateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BoAAAUPricingInputTrnSettleDateDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqValDate = MyBase.Columns("qValDate")
            Me.columnSettleDate = MyBase.Columns("SettleDate")
            Me.columnFlagUnitBonus = MyBase.Columns("FlagUnitBonus")
            Me.columnFlagUnitOnly = MyBase.Columns("FlagUnitOnly")
            Me.columnUnitsBonus = MyBase.Columns("UnitsBonus")
            Me.columnUnitsCreated = MyBase.Columns("UnitsCreated")
            Me.columnUnitsReInvest = MyBase.Columns("UnitsReInvest")
            Me.columnUnitsRedeem = MyBase.Columns("UnitsRedeem")
            Me.columnDollarBonus = MyBase.Columns("DollarBonus")
            Me.columnDollarCreated = MyBase.Columns("DollarCreated")
            Me.columnDollarRedeem = MyBase.Columns("DollarRedeem")
            Me.columnDollarReinvest = MyBase.Columns("DollarReinvest")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqValDate = New Global.System.Data.DataColumn("qValDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqValDate)
            Me.columnSettleDate = New Global.System.Data.DataColumn("SettleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleDate)
            Me.columnFlagUnitBonus = New Global.System.Data.DataColumn("FlagUnitBonus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitBonus)
            Me.columnFlagUnitOnly = New Global.System.Data.DataColumn("FlagUnitOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitOnly)
            Me.columnUnitsBonus = New Global.System.Data.DataColumn("UnitsBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsBonus)
            Me.columnUnitsCreated = New Global.System.Data.DataColumn("UnitsCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsCreated)
            Me.columnUnitsReInvest = New Global.System.Data.DataColumn("UnitsReInvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsReInvest)
            Me.columnUnitsRedeem = New Global.System.Data.DataColumn("UnitsRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsRedeem)
            Me.columnDollarBonus = New Global.System.Data.DataColumn("DollarBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarBonus)
            Me.columnDollarCreated = New Global.System.Data.DataColumn("DollarCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarCreated)
            Me.columnDollarRedeem = New Global.System.Data.DataColumn("DollarRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarRedeem)
            Me.columnDollarReinvest = New Global.System.Data.DataColumn("DollarReinvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarReinvest)
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
        End Sub
        
        Public Function NewBoAAAUPricingInputTrnSettleDateRow() As BoAAAUPricingInputTrnSettleDateRow
            Return CType(Me.NewRow,BoAAAUPricingInputTrnSettleDateRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BoAAAUPricingInputTrnSettleDateRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BoAAAUPricingInputTrnSettleDateRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnSettleDateRow
        Inherits Global.System.Data.DataRow
        
        Private tableBoAAAUPricingInputTrnSettleDate As BoAAAUPricingInputTrnSettleDateDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBoAAAUPricingInputTrnSettleDate = CType(Me.Table,BoAAAUPricingInputTrnSettleDateDataTable)
        End Sub
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnqFundCode),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnqFundCode) = value
            End Set
        End Property
        
        Public Property qValDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnqValDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnqValDate) = value
            End Set
        End Property
        
        Public Property SettleDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnSettleDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnSettleDate) = value
            End Set
        End Property
        
        Public Property FlagUnitBonus() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnFlagUnitBonus),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnFlagUnitBonus) = value
            End Set
        End Property
        
        Public Property FlagUnitOnly() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnFlagUnitOnly),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnFlagUnitOnly) = value
            End Set
        End Property
        
        Public Property UnitsBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsBonus) = value
            End Set
        End Property
        
        Public Property UnitsCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsCreated) = value
            End Set
        End Property
        
        Public Property UnitsReInvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsReInvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsReInvest) = value
            End Set
        End Property
        
        Public Property UnitsRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnUnitsRedeem) = value
            End Set
        End Property
        
        Public Property DollarBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarBonus) = value
            End Set
        End Property
        
        Public Property DollarCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarCreated) = value
            End Set
        End Property
        
        Public Property DollarRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarRedeem) = value
            End Set
        End Property
        
        Public Property DollarReinvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarReinvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnDollarReinvest) = value
            End Set
        End Property
        
        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnKeyInDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnKeyInDate) = value
            End Set
        End Property
        
        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnKeyInBy),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnSettleDate.columnKeyInBy) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnPerfEqualDataTable
        Inherits Global.System.Data.TypedTableBase(Of BoAAAUPricingInputTrnPerfEqualRow)
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Friend columnqValDate As Global.System.Data.DataColumn
        
        Friend columnSettleDate As Global.System.Data.DataColumn
        
        Friend columnFlagUnitBonus As Global.System.Data.DataColumn
        
        Friend columnFlagUnitOnly As Global.System.Data.DataColumn
        
        Friend columnFlagRedeemUnitOnly As Global.System.Data.DataColumn
        
        Friend columnUnitsBonus As Global.System.Data.DataColumn
        
        Friend columnUnitsCreated As Global.System.Data.DataColumn
        
        Friend columnUnitsReInvest As Global.System.Data.DataColumn
        
        Friend columnUnitsRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarBonus As Global.System.Data.DataColumn
        
        Friend columnDollarCreated As Global.System.Data.DataColumn
        
        Friend columnDollarRedeem As Global.System.Data.DataColumn
        
        Friend columnDollarReinvest As Global.System.Data.DataColumn
        
        Friend columnEqualCreditUnit As Global.System.Data.DataColumn
        
        Friend columnEqualCreditAmt As Global.System.Data.DataColumn
        
        Friend columnContRedeemUnit As Global.System.Data.DataColumn
        
        Friend columnContRedeemAmt As Global.System.Data.DataColumn
        
        Friend columnKeyInDate As Global.System.Data.DataColumn
        
        Friend columnKeyInBy As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BoAAAUPricingInputTrnPerfEqual"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BoAAAUPricingInputTrnPerfEqualRow
            Get
                Return CType(Me.Rows(index),BoAAAUPricingInputTrnPerfEqualRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BoAAAUPricingInputTrnPerfEqualDataTable = CType(MyBase.Clone,BoAAAUPricingInputTrnPerfEqualDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BoAAAUPricingInputTrnPerfEqualDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqValDate = MyBase.Columns("qValDate")
            Me.columnSettleDate = MyBase.Columns("SettleDate")
            Me.columnFlagUnitBonus = MyBase.Columns("FlagUnitBonus")
            Me.columnFlagUnitOnly = MyBase.Columns("FlagUnitOnly")
            Me.columnFlagRedeemUnitOnly = MyBase.Columns("FlagRedeemUnitOnly")
            Me.columnUnitsBonus = MyBase.Columns("UnitsBonus")
            Me.columnUnitsCreated = MyBase.Columns("UnitsCreated")
            Me.columnUnitsReInvest = MyBase.Columns("UnitsReInvest")
            Me.columnUnitsRedeem = MyBase.Columns("UnitsRedeem")
            Me.columnDollarBonus = MyBase.Columns("DollarBonus")
            Me.columnDollarCreated = MyBase.Columns("DollarCreated")
            Me.columnDollarRedeem = MyBase.Columns("DollarRedeem")
            Me.columnDollarReinvest = MyBase.Columns("DollarReinvest")
            Me.columnEqualCreditUnit = MyBase.Columns("EqualCreditUnit")
            Me.columnEqualCreditAmt = MyBase.Columns("EqualCreditAmt")
            Me.columnContRedeemUnit = MyBase.Columns("ContRedeemUnit")
            Me.columnContRedeemAmt = MyBase.Columns("ContRedeemAmt")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqValDate = New Global.System.Data.DataColumn("qValDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqValDate)
            Me.columnSettleDate = New Global.System.Data.DataColumn("SettleDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleDate)
            Me.columnFlagUnitBonus = New Global.System.Data.DataColumn("FlagUnitBonus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitBonus)
            Me.columnFlagUnitOnly = New Global.System.Data.DataColumn("FlagUnitOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagUnitOnly)
            Me.columnFlagRedeemUnitOnly = New Global.System.Data.DataColumn("FlagRedeemUnitOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagRedeemUnitOnly)
            Me.columnUnitsBonus = New Global.System.Data.DataColumn("UnitsBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsBonus)
            Me.columnUnitsCreated = New Global.System.Data.DataColumn("UnitsCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsCreated)
            Me.columnUnitsReInvest = New Global.System.Data.DataColumn("UnitsReInvest", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsReInvest)
            Me.columnUnitsRedeem = New Global.System.Data.DataColumn("UnitsRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitsRedeem)
            Me.columnDollarBonus = New Global.System.Data.DataColumn("DollarBonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarBonus)
            Me.columnDollarCreated = New Global.System.Data.DataColumn("DollarCreated", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarCreated)
            Me.columnDollarRedeem = New Global.System.Data.DataColumn("DollarRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDollarRedeem)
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
            Me.columnKeyInDate = New Global.System.Data.DataColumn("KeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInDate)
            Me.columnKeyInBy = New Global.System.Data.DataColumn("KeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeyInBy)
        End Sub
        
        Public Function NewBoAAAUPricingInputTrnPerfEqualRow() As BoAAAUPricingInputTrnPerfEqualRow
            Return CType(Me.NewRow,BoAAAUPricingInputTrnPerfEqualRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BoAAAUPricingInputTrnPerfEqualRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BoAAAUPricingInputTrnPerfEqualRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BoAAAUPricingInputTrnPerfEqualRow
        Inherits Global.System.Data.DataRow
        
        Private tableBoAAAUPricingInputTrnPerfEqual As BoAAAUPricingInputTrnPerfEqualDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBoAAAUPricingInputTrnPerfEqual = CType(Me.Table,BoAAAUPricingInputTrnPerfEqualDataTable)
        End Sub
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnqFundCode),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnqFundCode) = value
            End Set
        End Property
        
        Public Property qValDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnqValDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnqValDate) = value
            End Set
        End Property
        
        Public Property SettleDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnSettleDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnSettleDate) = value
            End Set
        End Property
        
        Public Property FlagUnitBonus() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagUnitBonus),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagUnitBonus) = value
            End Set
        End Property
        
        Public Property FlagUnitOnly() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagUnitOnly),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagUnitOnly) = value
            End Set
        End Property
        
        Public Property FlagRedeemUnitOnly() As Boolean
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagRedeemUnitOnly),Boolean)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnFlagRedeemUnitOnly) = value
            End Set
        End Property
        
        Public Property UnitsBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsBonus) = value
            End Set
        End Property
        
        Public Property UnitsCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsCreated) = value
            End Set
        End Property
        
        Public Property UnitsReInvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsReInvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsReInvest) = value
            End Set
        End Property
        
        Public Property UnitsRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnUnitsRedeem) = value
            End Set
        End Property
        
        Public Property DollarBonus() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarBonus),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarBonus) = value
            End Set
        End Property
        
        Public Property DollarCreated() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarCreated),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarCreated) = value
            End Set
        End Property
        
        Public Property DollarRedeem() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarRedeem),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarRedeem) = value
            End Set
        End Property
        
        Public Property DollarReinvest() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarReinvest),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnDollarReinvest) = value
            End Set
        End Property
        
        Public Property EqualCreditUnit() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnEqualCreditUnit),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnEqualCreditUnit) = value
            End Set
        End Property
        
        Public Property EqualCreditAmt() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnEqualCreditAmt),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnEqualCreditAmt) = value
            End Set
        End Property
        
        Public Property ContRedeemUnit() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnContRedeemUnit),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnContRedeemUnit) = value
            End Set
        End Property
        
        Public Property ContRedeemAmt() As Decimal
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnContRedeemAmt),Decimal)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnContRedeemAmt) = value
            End Set
        End Property
        
        Public Property KeyInDate() As Date
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnKeyInDate),Date)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnKeyInDate) = value
            End Set
        End Property
        
        Public Property KeyInBy() As String
            Get
                Return CType(Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnKeyInBy),String)
            End Get
            Set
                Me(Me.tableBoAAAUPricingInputTrnPerfEqual.columnKeyInBy) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class _SettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of _SettingRow)
        
        Friend columnS_Name As Global.System.Data.DataColumn
        
        Friend columnS_Value As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "_Setting"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As _SettingRow
            Get
                Return CType(Me.Rows(index),_SettingRow)
            End Get
        End Property
        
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
        End Sub
        
        Public Function New_SettingRow() As _SettingRow
            Return CType(Me.NewRow,_SettingRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _SettingRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_SettingRow)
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
                Return CType(Me(Me.table_Setting.columnS_Name),String)
            End Get
            Set
                Me(Me.table_Setting.columnS_Name) = value
            End Set
        End Property
        
        Public Property S_Value() As String
            Get
                Return CType(Me(Me.table_Setting.columnS_Value),String)
            End Get
            Set
                Me(Me.table_Setting.columnS_Value) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class aaAAAFundSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of aaAAAFundSdfRow)
        
        Friend columnqFundCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "aaAAAFundSdf"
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As aaAAAFundSdfRow
            Get
                Return CType(Me.Rows(index),aaAAAFundSdfRow)
            End Get
        End Property
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As aaAAAFundSdfDataTable = CType(MyBase.Clone,aaAAAFundSdfDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New aaAAAFundSdfDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
        End Sub
        
        Public Function NewaaAAAFundSdfRow() As aaAAAFundSdfRow
            Return CType(Me.NewRow,aaAAAFundSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New aaAAAFundSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(aaAAAFundSdfRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class aaAAAFundSdfRow
        Inherits Global.System.Data.DataRow
        
        Private tableaaAAAFundSdf As aaAAAFundSdfDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableaaAAAFundSdf = CType(Me.Table,aaAAAFundSdfDataTable)
        End Sub
        
        Public Property qFundCode() As String
            Get
                Return CType(Me(Me.tableaaAAAFundSdf.columnqFundCode),String)
            End Get
            Set
                Me(Me.tableaaAAAFundSdf.columnqFundCode) = value
            End Set
        End Property
    End Class
    
End Class
