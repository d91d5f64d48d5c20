Option Strict Off
Option Explicit On

Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Partial Public Class sp_ClientViewDataTable
        Inherits Global.System.Data.TypedTableBase(Of sp_ClientViewRow)
        
        Private columnAccDate As Global.System.Data.DataColumn
        
        Private columnBankAccountNo As Global.System.Data.DataColumn
        
        Private columnBankChargesAmt As Global.System.Data.DataColumn
        
        Private columnBaseCommAmt As Global.System.Data.DataColumn
        
        Private columnBaseCommRate As Global.System.Data.DataColumn
        
        Private columnCommAdj As Global.System.Data.DataColumn
        
        Private columnCpgCommAmt As Global.System.Data.DataColumn
        
        Private columnCpgUpFrAmt As Global.System.Data.DataColumn
        
        Private columnCumUnits As Global.System.Data.DataColumn
        
        Private columnCummUnitForRedeem As Global.System.Data.DataColumn
        
        Private columnEPFTransactionCode As Global.System.Data.DataColumn
        
        Private columnEffectiveCancelPrice As Global.System.Data.DataColumn
        
        Private columnGSTAmount As Global.System.Data.DataColumn
        
        Private columnGrossProceed As Global.System.Data.DataColumn
        
        Private columnLastKeyInBy As Global.System.Data.DataColumn
        
        Private columnLastKeyInDate As Global.System.Data.DataColumn
        
        Private columnNetProceed As Global.System.Data.DataColumn
        
        Private columnPayDate As Global.System.Data.DataColumn
        
        Private columnReleaseControl As Global.System.Data.DataColumn
        
        Private columnRevBy As Global.System.Data.DataColumn
        
        Private columnRevDate As Global.System.Data.DataColumn
        
        Private columnReversalFlag As Global.System.Data.DataColumn
        
        Private columnRollCost As Global.System.Data.DataColumn
        
        Private columnServiceFee As Global.System.Data.DataColumn
        
        Private columnSettleFlag As Global.System.Data.DataColumn
        
        Private columnSettleReconKey As Global.System.Data.DataColumn
        
        Private columnThirdPartyRefId As Global.System.Data.DataColumn
        
        Private columnTranUnits As Global.System.Data.DataColumn
        
        Private columnTranrPrice As Global.System.Data.DataColumn
        
        Private columnTransCost As Global.System.Data.DataColumn
        
        Private columnUPFrCharAmt As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate As Global.System.Data.DataColumn
        
        Private columnUpfrontRebate As Global.System.Data.DataColumn
        
        Private columnValueDate As Global.System.Data.DataColumn
        
        Private columnqAccountCode As Global.System.Data.DataColumn
        
        Private columnqAgentCode As Global.System.Data.DataColumn
        
        Private columnqCampaignCode As Global.System.Data.DataColumn
        
        Private columnqChargeCode As Global.System.Data.DataColumn
        
        Private columnqEventID As Global.System.Data.DataColumn
        
        Private columnqFundCode As Global.System.Data.DataColumn
        
        Private columnqMasterID As Global.System.Data.DataColumn
        
        Private columnqOrderID As Global.System.Data.DataColumn
        
        Private columnqPlanCode As Global.System.Data.DataColumn
        
        Private columnqSettleID As Global.System.Data.DataColumn
        
        Private columnqTranID As Global.System.Data.DataColumn
        
        Private columnqTrnCode As Global.System.Data.DataColumn
        
        Private columnOriAccCode As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnTrnDesc As Global.System.Data.DataColumn
        
        Private columnUPFrCharRate1 As Global.System.Data.DataColumn
        
        Private columnGnL As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New sp_ClientViewDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAccDate = MyBase.Columns("AccDate")
            Me.columnBankAccountNo = MyBase.Columns("BankAccountNo")
            Me.columnBankChargesAmt = MyBase.Columns("BankChargesAmt")
            Me.columnBaseCommAmt = MyBase.Columns("BaseCommAmt")
            Me.columnBaseCommRate = MyBase.Columns("BaseCommRate")
            Me.columnCommAdj = MyBase.Columns("CommAdj")
            Me.columnCpgCommAmt = MyBase.Columns("CpgCommAmt")
            Me.columnCpgUpFrAmt = MyBase.Columns("CpgUpFrAmt")
            Me.columnCumUnits = MyBase.Columns("CumUnits")
            Me.columnCummUnitForRedeem = MyBase.Columns("CummUnitForRedeem")
            Me.columnEPFTransactionCode = MyBase.Columns("EPFTransactionCode")
            Me.columnEffectiveCancelPrice = MyBase.Columns("EffectiveCancelPrice")
            Me.columnGSTAmount = MyBase.Columns("GSTAmount")
            Me.columnGrossProceed = MyBase.Columns("GrossProceed")
            Me.columnLastKeyInBy = MyBase.Columns("LastKeyInBy")
            Me.columnLastKeyInDate = MyBase.Columns("LastKeyInDate")
            Me.columnNetProceed = MyBase.Columns("NetProceed")
            Me.columnPayDate = MyBase.Columns("PayDate")
            Me.columnReleaseControl = MyBase.Columns("ReleaseControl")
            Me.columnRevBy = MyBase.Columns("RevBy")
            Me.columnRevDate = MyBase.Columns("RevDate")
            Me.columnReversalFlag = MyBase.Columns("ReversalFlag")
            Me.columnRollCost = MyBase.Columns("RollCost")
            Me.columnServiceFee = MyBase.Columns("ServiceFee")
            Me.columnSettleFlag = MyBase.Columns("SettleFlag")
            Me.columnSettleReconKey = MyBase.Columns("SettleReconKey")
            Me.columnThirdPartyRefId = MyBase.Columns("ThirdPartyRefId")
            Me.columnTranUnits = MyBase.Columns("TranUnits")
            Me.columnTranrPrice = MyBase.Columns("TranrPrice")
            Me.columnTransCost = MyBase.Columns("TransCost")
            Me.columnUPFrCharAmt = MyBase.Columns("UPFrCharAmt")
            Me.columnUPFrCharRate = MyBase.Columns("UPFrCharRate")
            Me.columnUpfrontRebate = MyBase.Columns("UpfrontRebate")
            Me.columnValueDate = MyBase.Columns("ValueDate")
            Me.columnqAccountCode = MyBase.Columns("qAccountCode")
            Me.columnqAgentCode = MyBase.Columns("qAgentCode")
            Me.columnqCampaignCode = MyBase.Columns("qCampaignCode")
            Me.columnqChargeCode = MyBase.Columns("qChargeCode")
            Me.columnqEventID = MyBase.Columns("qEventID")
            Me.columnqFundCode = MyBase.Columns("qFundCode")
            Me.columnqMasterID = MyBase.Columns("qMasterID")
            Me.columnqOrderID = MyBase.Columns("qOrderID")
            Me.columnqPlanCode = MyBase.Columns("qPlanCode")
            Me.columnqSettleID = MyBase.Columns("qSettleID")
            Me.columnqTranID = MyBase.Columns("qTranID")
            Me.columnqTrnCode = MyBase.Columns("qTrnCode")
            Me.columnOriAccCode = MyBase.Columns("OriAccCode")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnTrnDesc = MyBase.Columns("TrnDesc")
            Me.columnUPFrCharRate1 = MyBase.Columns("UPFrCharRate1")
            Me.columnGnL = MyBase.Columns("GnL")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAccDate = New Global.System.Data.DataColumn("AccDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccDate)
            Me.columnBankAccountNo = New Global.System.Data.DataColumn("BankAccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankAccountNo)
            Me.columnBankChargesAmt = New Global.System.Data.DataColumn("BankChargesAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankChargesAmt)
            Me.columnBaseCommAmt = New Global.System.Data.DataColumn("BaseCommAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseCommAmt)
            Me.columnBaseCommRate = New Global.System.Data.DataColumn("BaseCommRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseCommRate)
            Me.columnCommAdj = New Global.System.Data.DataColumn("CommAdj", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommAdj)
            Me.columnCpgCommAmt = New Global.System.Data.DataColumn("CpgCommAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCpgCommAmt)
            Me.columnCpgUpFrAmt = New Global.System.Data.DataColumn("CpgUpFrAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCpgUpFrAmt)
            Me.columnCumUnits = New Global.System.Data.DataColumn("CumUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCumUnits)
            Me.columnCummUnitForRedeem = New Global.System.Data.DataColumn("CummUnitForRedeem", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCummUnitForRedeem)
            Me.columnEPFTransactionCode = New Global.System.Data.DataColumn("EPFTransactionCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPFTransactionCode)
            Me.columnEffectiveCancelPrice = New Global.System.Data.DataColumn("EffectiveCancelPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEffectiveCancelPrice)
            Me.columnGSTAmount = New Global.System.Data.DataColumn("GSTAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTAmount)
            Me.columnGrossProceed = New Global.System.Data.DataColumn("GrossProceed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossProceed)
            Me.columnLastKeyInBy = New Global.System.Data.DataColumn("LastKeyInBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInBy)
            Me.columnLastKeyInDate = New Global.System.Data.DataColumn("LastKeyInDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastKeyInDate)
            Me.columnNetProceed = New Global.System.Data.DataColumn("NetProceed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetProceed)
            Me.columnPayDate = New Global.System.Data.DataColumn("PayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayDate)
            Me.columnReleaseControl = New Global.System.Data.DataColumn("ReleaseControl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReleaseControl)
            Me.columnRevBy = New Global.System.Data.DataColumn("RevBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevBy)
            Me.columnRevDate = New Global.System.Data.DataColumn("RevDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevDate)
            Me.columnReversalFlag = New Global.System.Data.DataColumn("ReversalFlag", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReversalFlag)
            Me.columnRollCost = New Global.System.Data.DataColumn("RollCost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRollCost)
            Me.columnServiceFee = New Global.System.Data.DataColumn("ServiceFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceFee)
            Me.columnSettleFlag = New Global.System.Data.DataColumn("SettleFlag", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleFlag)
            Me.columnSettleReconKey = New Global.System.Data.DataColumn("SettleReconKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettleReconKey)
            Me.columnThirdPartyRefId = New Global.System.Data.DataColumn("ThirdPartyRefId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnThirdPartyRefId)
            Me.columnTranUnits = New Global.System.Data.DataColumn("TranUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTranUnits)
            Me.columnTranrPrice = New Global.System.Data.DataColumn("TranrPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTranrPrice)
            Me.columnTransCost = New Global.System.Data.DataColumn("TransCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransCost)
            Me.columnUPFrCharAmt = New Global.System.Data.DataColumn("UPFrCharAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPFrCharAmt)
            Me.columnUPFrCharRate = New Global.System.Data.DataColumn("UPFrCharRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPFrCharRate)
            Me.columnUpfrontRebate = New Global.System.Data.DataColumn("UpfrontRebate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpfrontRebate)
            Me.columnValueDate = New Global.System.Data.DataColumn("ValueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueDate)
            Me.columnqAccountCode = New Global.System.Data.DataColumn("qAccountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAccountCode)
            Me.columnqAgentCode = New Global.System.Data.DataColumn("qAgentCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqAgentCode)
            Me.columnqCampaignCode = New Global.System.Data.DataColumn("qCampaignCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCampaignCode)
            Me.columnqChargeCode = New Global.System.Data.DataColumn("qChargeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqChargeCode)
            Me.columnqEventID = New Global.System.Data.DataColumn("qEventID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEventID)
            Me.columnqFundCode = New Global.System.Data.DataColumn("qFundCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqFundCode)
            Me.columnqMasterID = New Global.System.Data.DataColumn("qMasterID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqMasterID)
            Me.columnqOrderID = New Global.System.Data.DataColumn("qOrderID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqOrderID)
            Me.columnqPlanCode = New Global.System.Data.DataColumn("qPlanCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqPlanCode)
            Me.columnqSettleID = New Global.System.Data.DataColumn("qSettleID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqSettleID)
            Me.columnqTranID = New Global.System.Data.DataColumn("qTranID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTranID)
            Me.columnqTrnCode = New Global.System.Data.DataColumn("qTrnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqTrnCode)
            Me.columnOriAccCode = New Global.System.Data.DataColumn("OriAccCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriAccCode)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnTrnDesc = New Global.System.Data.DataColumn("TrnDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrnDesc)
            Me.columnUPFrCharRate1 = New Global.System.Data.DataColumn("UPFrCharRate1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUPFrCharRate1)
            Me.columnGnL = New Global.System.Data.DataColumn("GnL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGnL)
            Me.columnAccDate.AllowDBNull = false
            Me.columnBankAccountNo.AllowDBNull = false
            Me.columnBankAccountNo.MaxLength = 20
            Me.columnBankChargesAmt.AllowDBNull = false
            Me.columnBaseCommAmt.AllowDBNull = false
            Me.columnBaseCommRate.AllowDBNull = false
            Me.columnCommAdj.AllowDBNull = false
            Me.columnCpgCommAmt.AllowDBNull = false
            Me.columnCpgUpFrAmt.AllowDBNull = false
            Me.columnCumUnits.AllowDBNull = false
            Me.columnCummUnitForRedeem.AllowDBNull = false
            Me.columnEPFTransactionCode.AllowDBNull = false
            Me.columnEPFTransactionCode.MaxLength = 10
            Me.columnEffectiveCancelPrice.AllowDBNull = false
            Me.columnGSTAmount.AllowDBNull = false
            Me.columnGrossProceed.AllowDBNull = false
            Me.columnLastKeyInBy.AllowDBNull = false
            Me.columnLastKeyInBy.MaxLength = 50
            Me.columnLastKeyInDate.AllowDBNull = false
            Me.columnNetProceed.AllowDBNull = false
            Me.columnPayDate.AllowDBNull = false
            Me.columnReleaseControl.AllowDBNull = false
            Me.columnReleaseControl.MaxLength = 2
            Me.columnRevBy.AllowDBNull = false
            Me.columnRevBy.MaxLength = 50
            Me.columnRevDate.AllowDBNull = false
            Me.columnReversalFlag.AllowDBNull = false
            Me.columnRollCost.AllowDBNull = false
            Me.columnServiceFee.AllowDBNull = false
            Me.columnSettleFlag.AllowDBNull = false
            Me.columnSettleReconKey.AllowDBNull = false
            Me.columnSettleReconKey.MaxLength = 50
            Me.columnThirdPartyRefId.AllowDBNull = false
            Me.columnThirdPartyRefId.MaxLength = 50
            Me.columnTranUnits.AllowDBNull = false
            Me.columnTranrPrice.AllowDBNull = false
            Me.columnTransCost.AllowDBNull = false
            Me.columnUPFrCharAmt.AllowDBNull = false
            Me.columnUPFrCharRate.AllowDBNull = false
            Me.columnUpfrontRebate.AllowDBNull = false
            Me.columnValueDate.AllowDBNull = false
            Me.columnqAccountCode.AllowDBNull = false
            Me.columnqAccountCode.MaxLength = 15
            Me.columnqAgentCode.AllowDBNull = false
            Me.columnqAgentCode.MaxLength = 15
            Me.columnqCampaignCode.AllowDBNull = false
            Me.columnqCampaignCode.MaxLength = 15
            Me.columnqChargeCode.AllowDBNull = false
            Me.columnqChargeCode.MaxLength = 5
            Me.columnqEventID.AllowDBNull = false
            Me.columnqEventID.MaxLength = 15
            Me.columnqFundCode.AllowDBNull = false
            Me.columnqFundCode.MaxLength = 15
            Me.columnqMasterID.AllowDBNull = false
            Me.columnqMasterID.MaxLength = 50
            Me.columnqOrderID.AllowDBNull = false
            Me.columnqOrderID.MaxLength = 15
            Me.columnqPlanCode.AllowDBNull = false
            Me.columnqPlanCode.MaxLength = 15
            Me.columnqSettleID.AllowDBNull = false
            Me.columnqSettleID.MaxLength = 19
            Me.columnqTranID.AllowDBNull = false
            Me.columnqTranID.MaxLength = 19
            Me.columnqTrnCode.AllowDBNull = false
            Me.columnqTrnCode.MaxLength = 5
            Me.columnOriAccCode.MaxLength = 20
            Me.columnAccountName.MaxLength = 200
            Me.columnTrnDesc.MaxLength = 30
            Me.columnUPFrCharRate1.AllowDBNull = false
            Me.columnGnL.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function Newsp_ClientViewRow() As sp_ClientViewRow
            Return CType(Me.NewRow,sp_ClientViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New sp_ClientViewRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(sp_ClientViewRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.sp_ClientViewRowChangedEvent) Is Nothing) Then
                RaiseEvent sp_ClientViewRowChanged(Me, New sp_ClientViewRowChangeEvent(CType(e.Row,sp_ClientViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.sp_ClientViewRowChangingEvent) Is Nothing) Then
                RaiseEvent sp_ClientViewRowChanging(Me, New sp_ClientViewRowChangeEvent(CType(e.Row,sp_ClientViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.sp_ClientViewRowDeletedEvent) Is Nothing) Then
                RaiseEvent sp_ClientViewRowDeleted(Me, New sp_ClientViewRowChangeEvent(CType(e.Row,sp_ClientViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.sp_ClientViewRowDeletingEvent) Is Nothing) Then
                RaiseEvent sp_ClientViewRowDeleting(Me, New sp_ClientViewRowChangeEvent(CType(e.Row,sp_ClientViewRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub Removesp_ClientViewRow(ByVal row As sp_ClientViewRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTransaction = New dsTransaction()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "sp_ClientViewDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class spAutoCreateMaturedFundUROrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of spAutoCreateMaturedFundUROrderRow)
        
        Private columnMsg As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "spAutoCreateMaturedFundUROrder"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMsg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As spAutoCreateMaturedFundUROrderRow
            Get
                Return CType(Me.Rows(index),spAutoCreateMaturedFundUROrderRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event spAutoCreateMaturedFundUROrderRowChanging As spAutoCreateMaturedFundUROrderRowChangeEventHandler
        
    End Class
    
End Class
