Option Strict Off
Option Explicit On

' Container members and the members missing from the tables that other pieces begin.
Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Private tablesp_GetFundPrice As sp_GetFundPriceDataTable
    
    Private tablespGenIncomeDistribution As spGenIncomeDistributionDataTable
    
    Private tablespResetIncomeDistribution As spResetIncomeDistributionDataTable
    
    Private tableIncomeDistributionUnits As IncomeDistributionUnitsDataTable
    
    Private tableUnitTrnReversalView As UnitTrnReversalViewDataTable
    
    Private tableIncomeDistMethodSdf As IncomeDistMethodSdfDataTable
    
    Private tableSettlementTrn As SettlementTrnDataTable
    
    Private tableUnitPricesTrn As UnitPricesTrnDataTable
    
    Private tablesp_GetCurrentUnitnValueForRedeemption As sp_GetCurrentUnitnValueForRedeemptionDataTable
    
    Private tableSwitchPadWrk As SwitchPadWrkDataTable
    
    Private tableSwitchPadWrkView As SwitchPadWrkViewDataTable
    
    Private tableAgentTransbyCloseDate As AgentTransbyCloseDateDataTable
    
    Private tablesp_GetAveragePrice As sp_GetAveragePriceDataTable
    
    Private tablesp_GetSwitchCount As sp_GetSwitchCountDataTable
    
    Private tableTransferPad As TransferPadDataTable
    
    Private tableUnitTrn As UnitTrnDataTable
    
    Private tableTransferPadView As TransferPadViewDataTable
    
    Private tableEPF_LoadTransaction As EPF_LoadTransactionDataTable
    
    Private tableGetEPFTrnCode As GetEPFTrnCodeDataTable
    
    Private tablesp_RollFIFOMethod As sp_RollFIFOMethodDataTable
    
    Private tablesp_RollUnitTrnCost As sp_RollUnitTrnCostDataTable
    
    Private tablespComplianceCheck As spComplianceCheckDataTable
    
    Private tablespEODUpdateReInvUnit As spEODUpdateReInvUnitDataTable
    
    Private tablespIncomeDistAccUnitsDetails As spIncomeDistAccUnitsDetailsDataTable
    
    Private tableUnsettleUnitTran As UnsettleUnitTranDataTable
    
    Private tablepUnitOrderView As pUnitOrderViewDataTable
    
    Private tableTransactionCodeSdf As TransactionCodeSdfDataTable
    
    Private tablespUpAccByFundHistByTranID As spUpAccByFundHistByTranIDDataTable
    
    Private tablespGetReUnitisationTranID As spGetReUnitisationTranIDDataTable
    
    Private tableUnitOrder As UnitOrderDataTable
    
    Private tablesp_ClientView As sp_ClientViewDataTable
    
    Private tablespAutoCreateMaturedFundUROrder As spAutoCreateMaturedFundUROrderDataTable
    
    Private tablepvUnitOrderDetails As pvUnitOrderDetailsDataTable
    
    Private tablesp_GetApprovalScreenView As sp_GetApprovalScreenViewDataTable
    
    Private tablePerfFeeEqualisationTrn As PerfFeeEqualisationTrnDataTable
    
    Private tablespGenPerfFeeEqualisation As spGenPerfFeeEqualisationDataTable
    
    Private tablepvPerfFeeEqualisationTrn As pvPerfFeeEqualisationTrnDataTable
    
    Private tablespUpPerfFeeEqualisation As spUpPerfFeeEqualisationDataTable
    
    Private tablesp_GetAccHWM As sp_GetAccHWMDataTable
    
    Private tableIncomeDistributionEvent As IncomeDistributionEventDataTable
    
    Private tablepGetCrCnSumbyValueDate As pGetCrCnSumbyValueDateDataTable
    
    Private relationFK_SettlementTrn_UnitTrn As Global.System.Data.DataRelation
    
    Private relationFK_IncomeDistMethodSdf_AccountSdf1 As Global.System.Data.DataRelation
    
    Private relationFK_UnitTrn_AccountSdf1 As Global.System.Data.DataRelation
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ' The schema every table's GetTypedTableSchema gives WCF, as the generated one but written once.
    Friend Shared Function TypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Return Global.URServer.TypedDataSetSchema.TypedTableSchema(xs, New dsTransaction(), tableTypeName)
    End Function
    
    Partial Public Class sp_GetFundPriceDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetFundPriceRow)
        
        Friend Sub InitVars()
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnLastValueDate = MyBase.Columns("LastValueDate")
            Me.columnBuyPrice = MyBase.Columns("BuyPrice")
            Me.columnLastBuyPrice = MyBase.Columns("LastBuyPrice")
            Me.columnRedeemPrice = MyBase.Columns("RedeemPrice")
            Me.columnLastRedeemPrice = MyBase.Columns("LastRedeemPrice")
            Me.columnValuePrice = MyBase.Columns("ValuePrice")
            Me.columnLastValuePrice = MyBase.Columns("LastValuePrice")
            Me.columnValuePrice12D = MyBase.Columns("ValuePrice12D")
            Me.columnLastValuePrice12D = MyBase.Columns("LastValuePrice12D")
            Me.columnHWM = MyBase.Columns("HWM")
            Me.columnLastHWM = MyBase.Columns("LastHWM")
            Me.columnGrossPerfFeePrice = MyBase.Columns("GrossPerfFeePrice")
            Me.columnLastGrossPerfFeePrice = MyBase.Columns("LastGrossPerfFeePrice")
        End Sub
        
        Private Sub InitClass()
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnLastValueDate = New Global.System.Data.DataColumn("LastValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastValueDate)
            Me.columnBuyPrice = New Global.System.Data.DataColumn("BuyPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyPrice)
            Me.columnLastBuyPrice = New Global.System.Data.DataColumn("LastBuyPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastBuyPrice)
            Me.columnRedeemPrice = New Global.System.Data.DataColumn("RedeemPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRedeemPrice)
            Me.columnLastRedeemPrice = New Global.System.Data.DataColumn("LastRedeemPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastRedeemPrice)
            Me.columnValuePrice = New Global.System.Data.DataColumn("ValuePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValuePrice)
            Me.columnLastValuePrice = New Global.System.Data.DataColumn("LastValuePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastValuePrice)
            Me.columnValuePrice12D = New Global.System.Data.DataColumn("ValuePrice12D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValuePrice12D)
            Me.columnLastValuePrice12D = New Global.System.Data.DataColumn("LastValuePrice12D", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastValuePrice12D)
            Me.columnHWM = New Global.System.Data.DataColumn("HWM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHWM)
            Me.columnLastHWM = New Global.System.Data.DataColumn("LastHWM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastHWM)
            Me.columnGrossPerfFeePrice = New Global.System.Data.DataColumn("GrossPerfFeePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossPerfFeePrice)
            Me.columnLastGrossPerfFeePrice = New Global.System.Data.DataColumn("LastGrossPerfFeePrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastGrossPerfFeePrice)
            Me.columnqFundCode.MaxLength = 15
        End Sub
        
        Public Function Newsp_GetFundPriceRow() As sp_GetFundPriceRow
            Return CType(Me.NewRow,sp_GetFundPriceRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_GetFundPriceRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_GetFundPriceRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.sp_GetFundPriceRowChangedEvent) Is Nothing) Then
                RaiseEvent sp_GetFundPriceRowChanged(Me, New sp_GetFundPriceRowChangeEvent(CType(e.Row,sp_GetFundPriceRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.sp_GetFundPriceRowChangingEvent) Is Nothing) Then
                RaiseEvent sp_GetFundPriceRowChanging(Me, New sp_GetFundPriceRowChangeEvent(CType(e.Row,sp_GetFundPriceRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.sp_GetFundPriceRowDeletedEvent) Is Nothing) Then
                RaiseEvent sp_GetFundPriceRowDeleted(Me, New sp_GetFundPriceRowChangeEvent(CType(e.Row,sp_GetFundPriceRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.sp_GetFundPriceRowDeletingEvent) Is Nothing) Then
                RaiseEvent sp_GetFundPriceRowDeleting(Me, New sp_GetFundPriceRowChangeEvent(CType(e.Row,sp_GetFundPriceRow), e.Action))
            End If
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "sp_GetFundPriceDataTable")
        End Function
        
    End Class
    
    Partial Public Class UnitTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitTrnRow)
        
        Public ReadOnly Property UPFrCharAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPFrCharAmt
            End Get
        End Property
        
        Public ReadOnly Property GSTAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTAmount
            End Get
        End Property
        
        Public ReadOnly Property BaseCommRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCommRate
            End Get
        End Property
        
        Public ReadOnly Property BaseCommAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCommAmt
            End Get
        End Property
        
        Public ReadOnly Property BankChargesAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankChargesAmt
            End Get
        End Property
        
        Public ReadOnly Property CpgUpFrAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCpgUpFrAmt
            End Get
        End Property
        
        Public ReadOnly Property CpgCommAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCpgCommAmt
            End Get
        End Property
        
        Public ReadOnly Property UpfrontRebateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpfrontRebate
            End Get
        End Property
        
        Public ReadOnly Property CommAdjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommAdj
            End Get
        End Property
        
        Public ReadOnly Property NetProceedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetProceed
            End Get
        End Property
        
        Public ReadOnly Property ServiceFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServiceFee
            End Get
        End Property
        
        Public ReadOnly Property EffectiveCancelPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEffectiveCancelPrice
            End Get
        End Property
        
        Public ReadOnly Property SettleReconKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleReconKey
            End Get
        End Property
        
        Public ReadOnly Property SettleFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleFlag
            End Get
        End Property
        
        Public ReadOnly Property ReversalFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReversalFlag
            End Get
        End Property
        
        Public ReadOnly Property RevByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevBy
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
        
        Public ReadOnly Property CummUnitForRedeemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCummUnitForRedeem
            End Get
        End Property
        
        Public ReadOnly Property ThirdPartyRefIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThirdPartyRefId
            End Get
        End Property
        
        Public ReadOnly Property EPFTransactionCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEPFTransactionCode
            End Get
        End Property
        
        Public ReadOnly Property ReleaseControlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReleaseControl
            End Get
        End Property
        
        Public ReadOnly Property BankAccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAccountNo
            End Get
        End Property
        
        Public ReadOnly Property RollCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRollCost
            End Get
        End Property
        
        Public ReadOnly Property qMasterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqMasterID
            End Get
        End Property
        
        Public ReadOnly Property DistTaxableIncColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistTaxableInc
            End Get
        End Property
        
        Public ReadOnly Property DistLocalTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistLocalTax
            End Get
        End Property
        
        Public ReadOnly Property DistForeignTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistForeignTax
            End Get
        End Property
        
        Public ReadOnly Property DistNonAllowExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistNonAllowExp
            End Get
        End Property
        
        Public ReadOnly Property DistNonTaxableIncColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistNonTaxableInc
            End Get
        End Property
        
        Public ReadOnly Property DistDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistDE
            End Get
        End Property
        
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        Public ReadOnly Property DistUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistUnits
            End Get
        End Property
        
        Public ReadOnly Property DistWTHTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistWTHTax
            End Get
        End Property
        
        Public ReadOnly Property HWMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHWM
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnitTrnRow
            Get
                Return CType(Me.Rows(index),UnitTrnRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnqOrderID = MyBase.Columns("qOrderID")
            Me.columnqSettleID = MyBase.Columns("qSettleID")
            Me.columnqChargeCode = MyBase.Columns("qChargeCode")
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnPayDate = MyBase.Columns("PayDate")
            Me.columnRevDate = MyBase.Columns("RevDate")
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqEventID = MyBase.Columns("qEventID")
            Me.columnTransCost = MyBase.Columns("TransCost")
            Me.columnTranUnits = MyBase.Columns("TranUnits")
            Me.columnCumUnits = MyBase.Columns("CumUnits")
            Me.columnTranrPrice = MyBase.Columns("TranrPrice")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnUPFrCharAmt = MyBase.Columns("UPFrCharAmt")
            Me.columnGSTAmount = MyBase.Columns("GSTAmount")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnBaseCommAmt = MyBase.Columns("BaseCommAmt")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnCpgUpFrAmt = MyBase.Columns("CpgUpFrAmt")
            Me.columnCpgCommAmt = MyBase.Columns("CpgCommAmt")
            Me.columnUpfrontRebate = MyBase.Columns("UpfrontRebate")
            Me.columnCommAdj = MyBase.Columns("CommAdj")
            Me.columnNetProceed = MyBase.Columns("NetProceed")
            Me.columnServiceFee = MyBase.Columns("ServiceFee")
            Me.columnEffectiveCancelPrice = MyBase.Columns("EffectiveCancelPrice")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnSettleFlag = MyBase.Columns("SettleFlag")
            Me.columnReversalFlag = MyBase.Columns("ReversalFlag")
            Me.columnRevBy = MyBase.Columns("RevBy")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnCummUnitForRedeem = MyBase.Columns("CummUnitForRedeem")
            Me.columnThirdPartyRefId = MyBase.Columns("ThirdPartyRefId")
            Me.columnEPFTransactionCode = MyBase.Columns("EPFTransactionCode")
            Me.columnReleaseControl = MyBase.Columns("ReleaseControl")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnRollCost = MyBase.Columns("RollCost")
            Me.columnqMasterID = MyBase.Columns("qMasterID")
            Me.columnDistTaxableInc = MyBase.Columns("DistTaxableInc")
            Me.columnDistLocalTax = MyBase.Columns("DistLocalTax")
            Me.columnDistForeignTax = MyBase.Columns("DistForeignTax")
            Me.columnDistNonAllowExp = MyBase.Columns("DistNonAllowExp")
            Me.columnDistNonTaxableInc = MyBase.Columns("DistNonTaxableInc")
            Me.columnDistDE = MyBase.Columns("DistDE")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnDistUnits = MyBase.Columns("DistUnits")
            Me.columnDistWTHTax = MyBase.Columns("DistWTHTax")
            Me.columnHWM = MyBase.Columns("HWM")
        End Sub
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UnsettleUnitTranDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnsettleUnitTranRow)
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Private columnqOrderID As Global.System.Data.DataColumn
        
        Private columnqSettleID As Global.System.Data.DataColumn
        
        Private columnqChargeCode As Global.System.Data.DataColumn
        
        Private columnqCampaignCode As Global.System.Data.DataColumn
        
        Private columnqPlanCode As Global.System.Data.DataColumn
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnRevDate As Global.System.Data.DataColumn
        
        Private columnqTrnCode As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqEventID As Global.System.Data.DataColumn
        
        Private columnTransCost As Global.System.Data.DataColumn
        
        Private columnTranUnits As Global.System.Data.DataColumn
        
        Private columnCumUnits As Global.System.Data.DataColumn
        
        Private columnTranrPrice As Global.System.Data.DataColumn
        
        Private columnGrossProceed As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate As Global.System.Data.DataColumn
        
        Private columnUPFrCharAmt As Global.System.Data.DataColumn
        
        Private columnGSTAmount As Global.System.Data.DataColumn
        
        Private columnBaseCommRate As Global.System.Data.DataColumn
        
        Private columnBaseCommAmt As Global.System.Data.DataColumn
        
        Private columnBankChargesAmt As Global.System.Data.DataColumn
        
        Private columnUpfrontRebate As Global.System.Data.DataColumn
        
        Private columnCommAdj As Global.System.Data.DataColumn
        
        Private columnNetProceed As Global.System.Data.DataColumn
        
        Private columnSettleFlag As Global.System.Data.DataColumn
        
        Private columnReversalFlag As Global.System.Data.DataColumn
        
        Private columnRevBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnSalutation As Global.System.Data.DataColumn
        
        Private columnSurname As Global.System.Data.DataColumn
        
        Private columnqClientType As Global.System.Data.DataColumn
        
        Private columnFirstname As Global.System.Data.DataColumn
        
        Private columnOtherName As Global.System.Data.DataColumn
        
        Private columnFundName As Global.System.Data.DataColumn
        
        Private columnAgencyName As Global.System.Data.DataColumn
        
        Private columnAgentName As Global.System.Data.DataColumn
        
        Private columnRank As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "UnsettleUnitTran"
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnsettleUnitTranRow
            Get
                Return CType(Me.Rows(index),UnsettleUnitTranRow)
            End Get
        End Property
        
        Public Event UnsettleUnitTranRowChanging As UnsettleUnitTranRowChangeEventHandler
        
        Public Event UnsettleUnitTranRowChanged As UnsettleUnitTranRowChangeEventHandler
        
        Public Event UnsettleUnitTranRowDeleting As UnsettleUnitTranRowChangeEventHandler
        
        Public Event UnsettleUnitTranRowDeleted As UnsettleUnitTranRowChangeEventHandler
        
    End Class
    
    Partial Public Class pUnitOrderViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of pUnitOrderViewRow)
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As pUnitOrderViewRow
            Get
                Return CType(Me.Rows(index),pUnitOrderViewRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqOrderID = MyBase.Columns("qOrderID")
            Me.columnTradeDate = MyBase.Columns("TradeDate")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
            Me.columnqChargecode = MyBase.Columns("qChargecode")
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
            Me.columnExpSettleDate = MyBase.Columns("ExpSettleDate")
            Me.columnActSettleDate = MyBase.Columns("ActSettleDate")
            Me.columnSettleMethod = MyBase.Columns("SettleMethod")
            Me.columnSettleFlag = MyBase.Columns("SettleFlag")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnOrderUnits = MyBase.Columns("OrderUnits")
            Me.columnOrderPrice = MyBase.Columns("OrderPrice")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnUPFrCharAmt = MyBase.Columns("UPFrCharAmt")
            Me.columnGSTAmount = MyBase.Columns("GSTAmount")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnBaseCommAmt = MyBase.Columns("BaseCommAmt")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnCpgUpFrAmt = MyBase.Columns("CpgUpFrAmt")
            Me.columnCpgCommAmt = MyBase.Columns("CpgCommAmt")
            Me.columnUpfrontRebate = MyBase.Columns("UpfrontRebate")
            Me.columnCommAdj = MyBase.Columns("CommAdj")
            Me.columnNetProceed = MyBase.Columns("NetProceed")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnThirdPartyRefId = MyBase.Columns("ThirdPartyRefId")
            Me.columnEPFTransactionCode = MyBase.Columns("EPFTransactionCode")
            Me.columnReleaseControl = MyBase.Columns("ReleaseControl")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnBreachFlag = MyBase.Columns("BreachFlag")
            Me.columnBreachDesc = MyBase.Columns("BreachDesc")
            Me.columnApprovalRemarks = MyBase.Columns("ApprovalRemarks")
            Me.columnLastCancelBy = MyBase.Columns("LastCancelBy")
            Me.columnLastCancelDate = MyBase.Columns("LastCancelDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
            Me.columnOriAccCode = MyBase.Columns("OriAccCode")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnFullRedemption = MyBase.Columns("FullRedemption")
        End Sub
        
    End Class
    
    Partial Public Class TransactionCodeSdfDataTable
        Inherits Global.System.Data.TypedTableBase(Of TransactionCodeSdfRow)
        
        Public Event TransactionCodeSdfRowDeleting As TransactionCodeSdfRowChangeEventHandler
        
        Public Event TransactionCodeSdfRowDeleted As TransactionCodeSdfRowChangeEventHandler
        
        Friend Sub InitVars()
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnTrnDesc = MyBase.Columns("TrnDesc")
            Me.columnEPFTrnCode = MyBase.Columns("EPFTrnCode")
            Me.columnEPFTrnCodeRev = MyBase.Columns("EPFTrnCodeRev")
            Me.columnRunNoPrefix = MyBase.Columns("RunNoPrefix")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
        End Sub
        
        Private Sub InitClass()
            Me.columnqTrnCode = New Global.System.Data.DataColumn("qTrnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTrnCode)
            Me.columnTrnDesc = New Global.System.Data.DataColumn("TrnDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrnDesc)
            Me.columnEPFTrnCode = New Global.System.Data.DataColumn("EPFTrnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFTrnCode)
            Me.columnEPFTrnCodeRev = New Global.System.Data.DataColumn("EPFTrnCodeRev", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFTrnCodeRev)
            Me.columnRunNoPrefix = New Global.System.Data.DataColumn("RunNoPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRunNoPrefix)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnqTrnCode}, true))
            Me.columnqTrnCode.AllowDBNull = false
            Me.columnqTrnCode.Unique = true
            Me.columnqTrnCode.MaxLength = 5
            Me.columnTrnDesc.MaxLength = 30
            Me.columnEPFTrnCode.MaxLength = 10
            Me.columnEPFTrnCodeRev.MaxLength = 10
            Me.columnRunNoPrefix.MaxLength = 5
            Me.columnLastKeyInBy.MaxLength = 50
        End Sub
        
        Public Function NewTransactionCodeSdfRow() As TransactionCodeSdfRow
            Return CType(Me.NewRow,TransactionCodeSdfRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TransactionCodeSdfRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TransactionCodeSdfRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TransactionCodeSdfRowChangedEvent) Is Nothing) Then
                RaiseEvent TransactionCodeSdfRowChanged(Me, New TransactionCodeSdfRowChangeEvent(CType(e.Row,TransactionCodeSdfRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TransactionCodeSdfRowChangingEvent) Is Nothing) Then
                RaiseEvent TransactionCodeSdfRowChanging(Me, New TransactionCodeSdfRowChangeEvent(CType(e.Row,TransactionCodeSdfRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TransactionCodeSdfRowDeletedEvent) Is Nothing) Then
                RaiseEvent TransactionCodeSdfRowDeleted(Me, New TransactionCodeSdfRowChangeEvent(CType(e.Row,TransactionCodeSdfRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TransactionCodeSdfRowDeletingEvent) Is Nothing) Then
                RaiseEvent TransactionCodeSdfRowDeleting(Me, New TransactionCodeSdfRowChangeEvent(CType(e.Row,TransactionCodeSdfRow), e.Action))
            End If
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "TransactionCodeSdfDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class UnitOrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of UnitOrderRow)
        
        Private columnqOrderID As Global.System.Data.DataColumn
        
        Private columnTradeDate As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnqTrnCode As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqPlanCode As Global.System.Data.DataColumn
        
        Private columnqChargecode As Global.System.Data.DataColumn
        
        Private columnqCampaignCode As Global.System.Data.DataColumn
        
        Private columnExpSettleDate As Global.System.Data.DataColumn
        
        Private columnActSettleDate As Global.System.Data.DataColumn
        
        Private columnSettleMethod As Global.System.Data.DataColumn
        
        Private columnSettleFlag As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnSettleReconKey As Global.System.Data.DataColumn
        
        Private columnOrderUnits As Global.System.Data.DataColumn
        
        Private columnOrderPrice As Global.System.Data.DataColumn
        
        Private columnGrossProceed As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate As Global.System.Data.DataColumn
        
        Private columnUPFrCharAmt As Global.System.Data.DataColumn
        
        Private columnGSTAmount As Global.System.Data.DataColumn
        
        Private columnBaseCommRate As Global.System.Data.DataColumn
        
        Private columnBaseCommAmt As Global.System.Data.DataColumn
        
        Private columnBankChargesAmt As Global.System.Data.DataColumn
        
        Private columnCpgUpFrAmt As Global.System.Data.DataColumn
        
        Private columnCpgCommAmt As Global.System.Data.DataColumn
        
        Private columnUpfrontRebate As Global.System.Data.DataColumn
        
        Private columnCommAdj As Global.System.Data.DataColumn
        
        Private columnNetProceed As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnThirdPartyRefId As Global.System.Data.DataColumn
        
        Private columnEPFTransactionCode As Global.System.Data.DataColumn
        
        Private columnReleaseControl As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnBreachFlag As Global.System.Data.DataColumn
        
        Private columnBreachDesc As Global.System.Data.DataColumn
        
        Private columnApprovalRemarks As Global.System.Data.DataColumn
        
        Private columnFullRedemption As Global.System.Data.DataColumn
        
        Private columnLastCancelBy As Global.System.Data.DataColumn
        
        Private columnLastCancelDate As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "UnitOrder"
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
        
        Public ReadOnly Property qOrderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqOrderID
            End Get
        End Property
        
        Public ReadOnly Property TradeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradeDate
            End Get
        End Property
        
        Public ReadOnly Property ValueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueDate
            End Get
        End Property
        
        Public ReadOnly Property qTrnCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqTrnCode
            End Get
        End Property
        
        Public ReadOnly Property qFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundCode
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
        
        Public ReadOnly Property qPlanCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqPlanCode
            End Get
        End Property
        
        Public ReadOnly Property qChargecodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqChargecode
            End Get
        End Property
        
        Public ReadOnly Property qCampaignCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCampaignCode
            End Get
        End Property
        
        Public ReadOnly Property ExpSettleDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpSettleDate
            End Get
        End Property
        
        Public ReadOnly Property ActSettleDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActSettleDate
            End Get
        End Property
        
        Public ReadOnly Property SettleMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleMethod
            End Get
        End Property
        
        Public ReadOnly Property SettleFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleFlag
            End Get
        End Property
        
        Public ReadOnly Property BankAccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAccountNo
            End Get
        End Property
        
        Public ReadOnly Property SettleReconKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettleReconKey
            End Get
        End Property
        
        Public ReadOnly Property OrderUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderUnits
            End Get
        End Property
        
        Public ReadOnly Property OrderPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderPrice
            End Get
        End Property
        
        Public ReadOnly Property GrossProceedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossProceed
            End Get
        End Property
        
        Public ReadOnly Property UPFrCharRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPFrCharRate
            End Get
        End Property
        
        Public ReadOnly Property UPFrCharAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUPFrCharAmt
            End Get
        End Property
        
        Public ReadOnly Property GSTAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSTAmount
            End Get
        End Property
        
        Public ReadOnly Property BaseCommRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCommRate
            End Get
        End Property
        
        Public ReadOnly Property BaseCommAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseCommAmt
            End Get
        End Property
        
        Public ReadOnly Property BankChargesAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankChargesAmt
            End Get
        End Property
        
        Public ReadOnly Property CpgUpFrAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCpgUpFrAmt
            End Get
        End Property
        
        Public ReadOnly Property CpgCommAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCpgCommAmt
            End Get
        End Property
        
        Public ReadOnly Property UpfrontRebateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpfrontRebate
            End Get
        End Property
        
        Public ReadOnly Property CommAdjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommAdj
            End Get
        End Property
        
        Public ReadOnly Property NetProceedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetProceed
            End Get
        End Property
        
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        Public ReadOnly Property ThirdPartyRefIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThirdPartyRefId
            End Get
        End Property
        
        Public ReadOnly Property EPFTransactionCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEPFTransactionCode
            End Get
        End Property
        
        Public ReadOnly Property ReleaseControlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReleaseControl
            End Get
        End Property
        
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        Public ReadOnly Property BreachFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreachFlag
            End Get
        End Property
        
        Public ReadOnly Property BreachDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreachDesc
            End Get
        End Property
        
        Public ReadOnly Property ApprovalRemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApprovalRemarks
            End Get
        End Property
        
        Public ReadOnly Property FullRedemptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFullRedemption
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As UnitOrderRow
            Get
                Return CType(Me.Rows(index),UnitOrderRow)
            End Get
        End Property
        
        Public Event UnitOrderRowChanging As UnitOrderRowChangeEventHandler
        
        Public Event UnitOrderRowChanged As UnitOrderRowChangeEventHandler
        
        Public Event UnitOrderRowDeleting As UnitOrderRowChangeEventHandler
        
        Public Event UnitOrderRowDeleted As UnitOrderRowChangeEventHandler
        
        Friend Sub InitVars()
            Me.columnqOrderID = MyBase.Columns("qOrderID")
            Me.columnTradeDate = MyBase.Columns("TradeDate")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
            Me.columnqChargecode = MyBase.Columns("qChargecode")
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
            Me.columnExpSettleDate = MyBase.Columns("ExpSettleDate")
            Me.columnActSettleDate = MyBase.Columns("ActSettleDate")
            Me.columnSettleMethod = MyBase.Columns("SettleMethod")
            Me.columnSettleFlag = MyBase.Columns("SettleFlag")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnOrderUnits = MyBase.Columns("OrderUnits")
            Me.columnOrderPrice = MyBase.Columns("OrderPrice")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnUPFrCharAmt = MyBase.Columns("UPFrCharAmt")
            Me.columnGSTAmount = MyBase.Columns("GSTAmount")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnBaseCommAmt = MyBase.Columns("BaseCommAmt")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnCpgUpFrAmt = MyBase.Columns("CpgUpFrAmt")
            Me.columnCpgCommAmt = MyBase.Columns("CpgCommAmt")
            Me.columnUpfrontRebate = MyBase.Columns("UpfrontRebate")
            Me.columnCommAdj = MyBase.Columns("CommAdj")
            Me.columnNetProceed = MyBase.Columns("NetProceed")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnThirdPartyRefId = MyBase.Columns("ThirdPartyRefId")
            Me.columnEPFTransactionCode = MyBase.Columns("EPFTransactionCode")
            Me.columnReleaseControl = MyBase.Columns("ReleaseControl")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnBreachFlag = MyBase.Columns("BreachFlag")
            Me.columnBreachDesc = MyBase.Columns("BreachDesc")
            Me.columnApprovalRemarks = MyBase.Columns("ApprovalRemarks")
            Me.columnFullRedemption = MyBase.Columns("FullRedemption")
            Me.columnLastCancelBy = MyBase.Columns("LastCancelBy")
            Me.columnLastCancelDate = MyBase.Columns("LastCancelDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
        End Sub
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class sp_ClientViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_ClientViewRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "sp_ClientView"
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As sp_ClientViewRow
            Get
                Return CType(Me.Rows(index),sp_ClientViewRow)
            End Get
        End Property
        
        Public Event sp_ClientViewRowChanging As sp_ClientViewRowChangeEventHandler
        
        Public Event sp_ClientViewRowChanged As sp_ClientViewRowChangeEventHandler
        
        Public Event sp_ClientViewRowDeleting As sp_ClientViewRowChangeEventHandler
        
        Public Event sp_ClientViewRowDeleted As sp_ClientViewRowChangeEventHandler
        
    End Class
    
    Partial Public Class spAutoCreateMaturedFundUROrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of spAutoCreateMaturedFundUROrderRow)
        
        Public Event spAutoCreateMaturedFundUROrderRowChanged As spAutoCreateMaturedFundUROrderRowChangeEventHandler
        
        Public Event spAutoCreateMaturedFundUROrderRowDeleting As spAutoCreateMaturedFundUROrderRowChangeEventHandler
        
        Public Event spAutoCreateMaturedFundUROrderRowDeleted As spAutoCreateMaturedFundUROrderRowChangeEventHandler
        
        Friend Sub InitVars()
            Me.columnMsg = MyBase.Columns("Msg")
        End Sub
        
        Private Sub InitClass()
            Me.columnMsg = New Global.System.Data.DataColumn("Msg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMsg)
        End Sub
        
        Public Function NewspAutoCreateMaturedFundUROrderRow() As spAutoCreateMaturedFundUROrderRow
            Return CType(Me.NewRow,spAutoCreateMaturedFundUROrderRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spAutoCreateMaturedFundUROrderRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spAutoCreateMaturedFundUROrderRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spAutoCreateMaturedFundUROrderRowChangedEvent) Is Nothing) Then
                RaiseEvent spAutoCreateMaturedFundUROrderRowChanged(Me, New spAutoCreateMaturedFundUROrderRowChangeEvent(CType(e.Row,spAutoCreateMaturedFundUROrderRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spAutoCreateMaturedFundUROrderRowChangingEvent) Is Nothing) Then
                RaiseEvent spAutoCreateMaturedFundUROrderRowChanging(Me, New spAutoCreateMaturedFundUROrderRowChangeEvent(CType(e.Row,spAutoCreateMaturedFundUROrderRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spAutoCreateMaturedFundUROrderRowDeletedEvent) Is Nothing) Then
                RaiseEvent spAutoCreateMaturedFundUROrderRowDeleted(Me, New spAutoCreateMaturedFundUROrderRowChangeEvent(CType(e.Row,spAutoCreateMaturedFundUROrderRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spAutoCreateMaturedFundUROrderRowDeletingEvent) Is Nothing) Then
                RaiseEvent spAutoCreateMaturedFundUROrderRowDeleting(Me, New spAutoCreateMaturedFundUROrderRowChangeEvent(CType(e.Row,spAutoCreateMaturedFundUROrderRow), e.Action))
            End If
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "spAutoCreateMaturedFundUROrderDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class pvUnitOrderDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of pvUnitOrderDetailsRow)
        
        Private columnqOrderID As Global.System.Data.DataColumn
        
        Private columnTradeDate As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnqTrnCode As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqPlanCode As Global.System.Data.DataColumn
        
        Private columnqChargecode As Global.System.Data.DataColumn
        
        Private columnqCampaignCode As Global.System.Data.DataColumn
        
        Private columnExpSettleDate As Global.System.Data.DataColumn
        
        Private columnActSettleDate As Global.System.Data.DataColumn
        
        Private columnSettleMethod As Global.System.Data.DataColumn
        
        Private columnSettleFlag As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnSettleReconKey As Global.System.Data.DataColumn
        
        Private columnOrderUnits As Global.System.Data.DataColumn
        
        Private columnOrderPrice As Global.System.Data.DataColumn
        
        Private columnGrossProceed As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate As Global.System.Data.DataColumn
        
        Private columnUPFrCharAmt As Global.System.Data.DataColumn
        
        Private columnGSTAmount As Global.System.Data.DataColumn
        
        Private columnBaseCommRate As Global.System.Data.DataColumn
        
        Private columnBaseCommAmt As Global.System.Data.DataColumn
        
        Private columnBankChargesAmt As Global.System.Data.DataColumn
        
        Private columnCpgUpFrAmt As Global.System.Data.DataColumn
        
        Private columnCpgCommAmt As Global.System.Data.DataColumn
        
        Private columnUpfrontRebate As Global.System.Data.DataColumn
        
        Private columnCommAdj As Global.System.Data.DataColumn
        
        Private columnNetProceed As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnThirdPartyRefId As Global.System.Data.DataColumn
        
        Private columnEPFTransactionCode As Global.System.Data.DataColumn
        
        Private columnReleaseControl As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnBreachFlag As Global.System.Data.DataColumn
        
        Private columnBreachDesc As Global.System.Data.DataColumn
        
        Private columnApprovalRemarks As Global.System.Data.DataColumn
        
        Private columnFullRedemption As Global.System.Data.DataColumn
        
        Private columnLastCancelBy As Global.System.Data.DataColumn
        
        Private columnLastCancelDate As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnLastApprovedBy As Global.System.Data.DataColumn
        
        Private columnLastApprovedDate As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnOriAccCode As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "pvUnitOrderDetails"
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As pvUnitOrderDetailsRow
            Get
                Return CType(Me.Rows(index),pvUnitOrderDetailsRow)
            End Get
        End Property
        
        Public Event pvUnitOrderDetailsRowChanging As pvUnitOrderDetailsRowChangeEventHandler
        
        Public Event pvUnitOrderDetailsRowChanged As pvUnitOrderDetailsRowChangeEventHandler
        
        Public Event pvUnitOrderDetailsRowDeleting As pvUnitOrderDetailsRowChangeEventHandler
        
        Public Event pvUnitOrderDetailsRowDeleted As pvUnitOrderDetailsRowChangeEventHandler
        
        Friend Sub InitVars()
            Me.columnqOrderID = MyBase.Columns("qOrderID")
            Me.columnTradeDate = MyBase.Columns("TradeDate")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
            Me.columnqChargecode = MyBase.Columns("qChargecode")
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
            Me.columnExpSettleDate = MyBase.Columns("ExpSettleDate")
            Me.columnActSettleDate = MyBase.Columns("ActSettleDate")
            Me.columnSettleMethod = MyBase.Columns("SettleMethod")
            Me.columnSettleFlag = MyBase.Columns("SettleFlag")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnOrderUnits = MyBase.Columns("OrderUnits")
            Me.columnOrderPrice = MyBase.Columns("OrderPrice")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnUPFrCharAmt = MyBase.Columns("UPFrCharAmt")
            Me.columnGSTAmount = MyBase.Columns("GSTAmount")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnBaseCommAmt = MyBase.Columns("BaseCommAmt")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnCpgUpFrAmt = MyBase.Columns("CpgUpFrAmt")
            Me.columnCpgCommAmt = MyBase.Columns("CpgCommAmt")
            Me.columnUpfrontRebate = MyBase.Columns("UpfrontRebate")
            Me.columnCommAdj = MyBase.Columns("CommAdj")
            Me.columnNetProceed = MyBase.Columns("NetProceed")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnThirdPartyRefId = MyBase.Columns("ThirdPartyRefId")
            Me.columnEPFTransactionCode = MyBase.Columns("EPFTransactionCode")
            Me.columnReleaseControl = MyBase.Columns("ReleaseControl")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnBreachFlag = MyBase.Columns("BreachFlag")
            Me.columnBreachDesc = MyBase.Columns("BreachDesc")
            Me.columnApprovalRemarks = MyBase.Columns("ApprovalRemarks")
            Me.columnFullRedemption = MyBase.Columns("FullRedemption")
            Me.columnLastCancelBy = MyBase.Columns("LastCancelBy")
            Me.columnLastCancelDate = MyBase.Columns("LastCancelDate")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnLastApprovedBy = MyBase.Columns("LastApprovedBy")
            Me.columnLastApprovedDate = MyBase.Columns("LastApprovedDate")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnOriAccCode = MyBase.Columns("OriAccCode")
        End Sub
        
    End Class
    
    Partial Public Class sp_GetApprovalScreenViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_GetApprovalScreenViewRow)
        
    End Class
    
    Partial Public Class PerfFeeEqualisationTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of PerfFeeEqualisationTrnRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PerfFeeEqualisationTrn"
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
        
        Public ReadOnly Property qEventIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEventID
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
        
        Public ReadOnly Property AccountHWMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountHWM
            End Get
        End Property
        
        Public ReadOnly Property FundHWMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFundHWM
            End Get
        End Property
        
        Public ReadOnly Property NAVPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAVPrice
            End Get
        End Property
        
        Public ReadOnly Property GrossPerfFeePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossPerfFeePrice
            End Get
        End Property
        
        Public ReadOnly Property PerfFeePayableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPerfFeePayable
            End Get
        End Property
        
        Public ReadOnly Property HurdlePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHurdlePrice
            End Get
        End Property
        
        Public ReadOnly Property EqualCreditIssueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqualCreditIssue
            End Get
        End Property
        
        Public ReadOnly Property EqualCreditLossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqualCreditLoss
            End Get
        End Property
        
        Public ReadOnly Property ContRedemptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContRedemption
            End Get
        End Property
        
        Public ReadOnly Property EqualCreditAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqualCreditAmt
            End Get
        End Property
        
        Public ReadOnly Property EqualCreditUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqualCreditUnit
            End Get
        End Property
        
        Public ReadOnly Property ContRedeemAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContRedeemAmt
            End Get
        End Property
        
        Public ReadOnly Property ContRedeemUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContRedeemUnit
            End Get
        End Property
        
        Public ReadOnly Property UploadFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUploadFlag
            End Get
        End Property
        
        Public ReadOnly Property KeyInByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInBy
            End Get
        End Property
        
        Public ReadOnly Property KeyInDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeyInDate
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PerfFeeEqualisationTrnRow
            Get
                Return CType(Me.Rows(index),PerfFeeEqualisationTrnRow)
            End Get
        End Property
        
        Friend Sub InitVars()
            Me.columnqEventID = MyBase.Columns("qEventID")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnqMasterID = MyBase.Columns("qMasterID")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnAccountHWM = MyBase.Columns("AccountHWM")
            Me.columnFundHWM = MyBase.Columns("FundHWM")
            Me.columnNAVPrice = MyBase.Columns("NAVPrice")
            Me.columnGrossPerfFeePrice = MyBase.Columns("GrossPerfFeePrice")
            Me.columnPerfFeeRate = MyBase.Columns("PerfFeeRate")
            Me.columnHurdleRate = MyBase.Columns("HurdleRate")
            Me.columnPerfFeePayable = MyBase.Columns("PerfFeePayable")
            Me.columnHurdlePrice = MyBase.Columns("HurdlePrice")
            Me.columnEqualCreditIssue = MyBase.Columns("EqualCreditIssue")
            Me.columnEqualCreditLoss = MyBase.Columns("EqualCreditLoss")
            Me.columnContRedemption = MyBase.Columns("ContRedemption")
            Me.columnTrueValuePerShare = MyBase.Columns("TrueValuePerShare")
            Me.columnEqualCreditAmt = MyBase.Columns("EqualCreditAmt")
            Me.columnEqualCreditUnit = MyBase.Columns("EqualCreditUnit")
            Me.columnContRedeemAmt = MyBase.Columns("ContRedeemAmt")
            Me.columnContRedeemUnit = MyBase.Columns("ContRedeemUnit")
            Me.columnRedeemFlag = MyBase.Columns("RedeemFlag")
            Me.columnUploadFlag = MyBase.Columns("UploadFlag")
            Me.columnKeyInBy = MyBase.Columns("KeyInBy")
            Me.columnKeyInDate = MyBase.Columns("KeyInDate")
            Me.columnRedeemTrnID = MyBase.Columns("RedeemTrnID")
            Me.columnPerfFeePayableAmt = MyBase.Columns("PerfFeePayableAmt")
        End Sub
        
    End Class
    
    Partial Public Class spGenPerfFeeEqualisationDataTable
        Inherits Global.System.Data.TypedTableBase(Of spGenPerfFeeEqualisationRow)
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spGenPerfFeeEqualisationRowChangingEvent) Is Nothing) Then
                RaiseEvent spGenPerfFeeEqualisationRowChanging(Me, New spGenPerfFeeEqualisationRowChangeEvent(CType(e.Row,spGenPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spGenPerfFeeEqualisationRowDeletedEvent) Is Nothing) Then
                RaiseEvent spGenPerfFeeEqualisationRowDeleted(Me, New spGenPerfFeeEqualisationRowChangeEvent(CType(e.Row,spGenPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spGenPerfFeeEqualisationRowDeletingEvent) Is Nothing) Then
                RaiseEvent spGenPerfFeeEqualisationRowDeleting(Me, New spGenPerfFeeEqualisationRowChangeEvent(CType(e.Row,spGenPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "spGenPerfFeeEqualisationDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class pvPerfFeeEqualisationTrnDataTable
        Inherits Global.System.Data.TypedTableBase(Of pvPerfFeeEqualisationTrnRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "pvPerfFeeEqualisationTrn"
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
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As pvPerfFeeEqualisationTrnRow
            Get
                Return CType(Me.Rows(index),pvPerfFeeEqualisationTrnRow)
            End Get
        End Property
        
        Public Event pvPerfFeeEqualisationTrnRowChanging As pvPerfFeeEqualisationTrnRowChangeEventHandler
        
        Public Event pvPerfFeeEqualisationTrnRowChanged As pvPerfFeeEqualisationTrnRowChangeEventHandler
        
        Public Event pvPerfFeeEqualisationTrnRowDeleting As pvPerfFeeEqualisationTrnRowChangeEventHandler
        
        Public Event pvPerfFeeEqualisationTrnRowDeleted As pvPerfFeeEqualisationTrnRowChangeEventHandler
        
    End Class
    
    Partial Public Class spUpPerfFeeEqualisationDataTable
        Inherits Global.System.Data.TypedTableBase(Of spUpPerfFeeEqualisationRow)
        
        Public Event spUpPerfFeeEqualisationRowDeleting As spUpPerfFeeEqualisationRowChangeEventHandler
        
        Public Event spUpPerfFeeEqualisationRowDeleted As spUpPerfFeeEqualisationRowChangeEventHandler
        
        Friend Sub InitVars()
        End Sub
        
        Private Sub InitClass()
        End Sub
        
        Public Function NewspUpPerfFeeEqualisationRow() As spUpPerfFeeEqualisationRow
            Return CType(Me.NewRow,spUpPerfFeeEqualisationRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New spUpPerfFeeEqualisationRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(spUpPerfFeeEqualisationRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.spUpPerfFeeEqualisationRowChangedEvent) Is Nothing) Then
                RaiseEvent spUpPerfFeeEqualisationRowChanged(Me, New spUpPerfFeeEqualisationRowChangeEvent(CType(e.Row,spUpPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.spUpPerfFeeEqualisationRowChangingEvent) Is Nothing) Then
                RaiseEvent spUpPerfFeeEqualisationRowChanging(Me, New spUpPerfFeeEqualisationRowChangeEvent(CType(e.Row,spUpPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.spUpPerfFeeEqualisationRowDeletedEvent) Is Nothing) Then
                RaiseEvent spUpPerfFeeEqualisationRowDeleted(Me, New spUpPerfFeeEqualisationRowChangeEvent(CType(e.Row,spUpPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.spUpPerfFeeEqualisationRowDeletingEvent) Is Nothing) Then
                RaiseEvent spUpPerfFeeEqualisationRowDeleting(Me, New spUpPerfFeeEqualisationRowChangeEvent(CType(e.Row,spUpPerfFeeEqualisationRow), e.Action))
            End If
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return dsTransaction.TypedTableSchema(xs, "spUpPerfFeeEqualisationDataTable")
        End Function
        
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class IncomeDistributionEventDataTable
        Inherits Global.System.Data.TypedTableBase(Of IncomeDistributionEventRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "IncomeDistributionEvent"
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
        
        Public ReadOnly Property qEventIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEventID
            End Get
        End Property
        
        Public ReadOnly Property qFundCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqFundCode
            End Get
        End Property
        
        Public ReadOnly Property ReInvestDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReInvestDate
            End Get
        End Property
        
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        Public ReadOnly Property StatusDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusDesc
            End Get
        End Property
        
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As IncomeDistributionEventRow
            Get
                Return CType(Me.Rows(index),IncomeDistributionEventRow)
            End Get
        End Property
        
    End Class
    
End Class
