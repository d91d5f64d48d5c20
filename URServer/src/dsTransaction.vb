Partial Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Rebinds every typed table field and relation field to objects already held in Tables and
    ''' Relations, looking each one up by its name string. Each name here must match the name given
    ''' in InitClass and in the schema. A mismatch silently leaves the field Nothing instead of
    ''' failing here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' If no table has this name, MyBase.Tables returns Nothing and CType passes it through. If
        ' a table has the name but is not of the typed class, for example a plain DataTable, CType
        ' throws InvalidCastException.
        Me.tablesp_GetFundPrice = CType(MyBase.Tables("sp_GetFundPrice"),sp_GetFundPriceDataTable)
        ' When initTable is False, only the table references are refreshed, and each table's own
        ' column fields are left as they are.
        If (initTable = true) Then
            ' Guards the missing-table case, where calling InitVars on Nothing would raise
            ' NullReferenceException. The same guard repeats for every table below.
            If (Not (Me.tablesp_GetFundPrice) Is Nothing) Then
                ' When the table was found, its own InitVars runs, so the typed column properties
                ' of that table are rebound along with the table field set on the line above.
                Me.tablesp_GetFundPrice.InitVars
            End If
        End If
        ' Each lookup is by name, not by position, so these blocks do not depend on the order in
        ' which InitClass adds the tables. Only the names must agree.
        Me.tablespGenIncomeDistribution = CType(MyBase.Tables("spGenIncomeDistribution"),spGenIncomeDistributionDataTable)
        ' The initTable test repeats inside each block instead of wrapping the whole method. The
        ' table field is therefore rebound on every call, and only the per-table column rebinding
        ' depends on the flag.
        If (initTable = true) Then
            If (Not (Me.tablespGenIncomeDistribution) Is Nothing) Then
                Me.tablespGenIncomeDistribution.InitVars
            End If
        End If
        Me.tablespResetIncomeDistribution = CType(MyBase.Tables("spResetIncomeDistribution"),spResetIncomeDistributionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespResetIncomeDistribution) Is Nothing) Then
                Me.tablespResetIncomeDistribution.InitVars
            End If
        End If
        Me.tableIncomeDistributionUnits = CType(MyBase.Tables("IncomeDistributionUnits"),IncomeDistributionUnitsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncomeDistributionUnits) Is Nothing) Then
                Me.tableIncomeDistributionUnits.InitVars
            End If
        End If
        ' Example: if Tables holds a plain DataTable named UnitTrnReversalView, the CType here
        ' throws and the method stops. Every field assigned after this point, including the three
        ' relation fields, then keeps its previous value.
        Me.tableUnitTrnReversalView = CType(MyBase.Tables("UnitTrnReversalView"),UnitTrnReversalViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnitTrnReversalView) Is Nothing) Then
                Me.tableUnitTrnReversalView.InitVars
            End If
        End If
        ' IncomeDistMethodSdf is the child side of FK_IncomeDistMethodSdf_AccountSdf1. That
        ' relation's field is bound only at the end of this method, after all table fields.
        Me.tableIncomeDistMethodSdf = CType(MyBase.Tables("IncomeDistMethodSdf"),IncomeDistMethodSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncomeDistMethodSdf) Is Nothing) Then
                Me.tableIncomeDistMethodSdf.InitVars
            End If
        End If
        ' SettlementTrn is the child table of FK_SettlementTrn_UnitTrn. Its field is set here, but
        ' the relation field is looked up separately by its own name, so one can be Nothing while
        ' the other is found.
        Me.tableSettlementTrn = CType(MyBase.Tables("SettlementTrn"),SettlementTrnDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSettlementTrn) Is Nothing) Then
                Me.tableSettlementTrn.InitVars
            End If
        End If
        Me.tableUnitPricesTrn = CType(MyBase.Tables("UnitPricesTrn"),UnitPricesTrnDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnitPricesTrn) Is Nothing) Then
                Me.tableUnitPricesTrn.InitVars
            End If
        End If
        Me.tablesp_GetCurrentUnitnValueForRedeemption = CType(MyBase.Tables("sp_GetCurrentUnitnValueForRedeemption"),sp_GetCurrentUnitnValueForRedeemptionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_GetCurrentUnitnValueForRedeemption) Is Nothing) Then
                Me.tablesp_GetCurrentUnitnValueForRedeemption.InitVars
            End If
        End If
        Me.tableSwitchPadWrk = CType(MyBase.Tables("SwitchPadWrk"),SwitchPadWrkDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSwitchPadWrk) Is Nothing) Then
                Me.tableSwitchPadWrk.InitVars
            End If
        End If
        Me.tableSwitchPadWrkView = CType(MyBase.Tables("SwitchPadWrkView"),SwitchPadWrkViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSwitchPadWrkView) Is Nothing) Then
                Me.tableSwitchPadWrkView.InitVars
            End If
        End If
        Me.tableAgentTransbyCloseDate = CType(MyBase.Tables("AgentTransbyCloseDate"),AgentTransbyCloseDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAgentTransbyCloseDate) Is Nothing) Then
                Me.tableAgentTransbyCloseDate.InitVars
            End If
        End If
        Me.tablesp_GetAveragePrice = CType(MyBase.Tables("sp_GetAveragePrice"),sp_GetAveragePriceDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_GetAveragePrice) Is Nothing) Then
                Me.tablesp_GetAveragePrice.InitVars
            End If
        End If
        Me.tablesp_GetSwitchCount = CType(MyBase.Tables("sp_GetSwitchCount"),sp_GetSwitchCountDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_GetSwitchCount) Is Nothing) Then
                Me.tablesp_GetSwitchCount.InitVars
            End If
        End If
        Me.tableTransferPad = CType(MyBase.Tables("TransferPad"),TransferPadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransferPad) Is Nothing) Then
                Me.tableTransferPad.InitVars
            End If
        End If
        ' UnitTrn is in two relations: it is the parent of FK_SettlementTrn_UnitTrn and the child
        ' of FK_UnitTrn_AccountSdf1. A name mismatch here leaves only this field Nothing, and both
        ' relation fields are still looked up under their own names.
        Me.tableUnitTrn = CType(MyBase.Tables("UnitTrn"),UnitTrnDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnitTrn) Is Nothing) Then
                Me.tableUnitTrn.InitVars
            End If
        End If
        Me.tableTransferPadView = CType(MyBase.Tables("TransferPadView"),TransferPadViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransferPadView) Is Nothing) Then
                Me.tableTransferPadView.InitVars
            End If
        End If
        Me.tableEPF_LoadTransaction = CType(MyBase.Tables("EPF_LoadTransaction"),EPF_LoadTransactionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEPF_LoadTransaction) Is Nothing) Then
                Me.tableEPF_LoadTransaction.InitVars
            End If
        End If
        Me.tableGetEPFTrnCode = CType(MyBase.Tables("GetEPFTrnCode"),GetEPFTrnCodeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGetEPFTrnCode) Is Nothing) Then
                Me.tableGetEPFTrnCode.InitVars
            End If
        End If
        Me.tablesp_RollFIFOMethod = CType(MyBase.Tables("sp_RollFIFOMethod"),sp_RollFIFOMethodDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_RollFIFOMethod) Is Nothing) Then
                Me.tablesp_RollFIFOMethod.InitVars
            End If
        End If
        Me.tablesp_RollUnitTrnCost = CType(MyBase.Tables("sp_RollUnitTrnCost"),sp_RollUnitTrnCostDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_RollUnitTrnCost) Is Nothing) Then
                Me.tablesp_RollUnitTrnCost.InitVars
            End If
        End If
        Me.tablespComplianceCheck = CType(MyBase.Tables("spComplianceCheck"),spComplianceCheckDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespComplianceCheck) Is Nothing) Then
                Me.tablespComplianceCheck.InitVars
            End If
        End If
        Me.tablespEODUpdateReInvUnit = CType(MyBase.Tables("spEODUpdateReInvUnit"),spEODUpdateReInvUnitDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespEODUpdateReInvUnit) Is Nothing) Then
                Me.tablespEODUpdateReInvUnit.InitVars
            End If
        End If
        Me.tablespIncomeDistAccUnitsDetails = CType(MyBase.Tables("spIncomeDistAccUnitsDetails"),spIncomeDistAccUnitsDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespIncomeDistAccUnitsDetails) Is Nothing) Then
                Me.tablespIncomeDistAccUnitsDetails.InitVars
            End If
        End If
        ' UnsettleUnitTran is the parent side of both account-code relations bound at the end of
        ' this method.
        Me.tableUnsettleUnitTran = CType(MyBase.Tables("UnsettleUnitTran"),UnsettleUnitTranDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnsettleUnitTran) Is Nothing) Then
                Me.tableUnsettleUnitTran.InitVars
            End If
        End If
        Me.tablepUnitOrderView = CType(MyBase.Tables("pUnitOrderView"),pUnitOrderViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepUnitOrderView) Is Nothing) Then
                Me.tablepUnitOrderView.InitVars
            End If
        End If
        Me.tableTransactionCodeSdf = CType(MyBase.Tables("TransactionCodeSdf"),TransactionCodeSdfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransactionCodeSdf) Is Nothing) Then
                Me.tableTransactionCodeSdf.InitVars
            End If
        End If
        Me.tablespUpAccByFundHistByTranID = CType(MyBase.Tables("spUpAccByFundHistByTranID"),spUpAccByFundHistByTranIDDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespUpAccByFundHistByTranID) Is Nothing) Then
                Me.tablespUpAccByFundHistByTranID.InitVars
            End If
        End If
        Me.tablespGetReUnitisationTranID = CType(MyBase.Tables("spGetReUnitisationTranID"),spGetReUnitisationTranIDDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespGetReUnitisationTranID) Is Nothing) Then
                Me.tablespGetReUnitisationTranID.InitVars
            End If
        End If
        Me.tableUnitOrder = CType(MyBase.Tables("UnitOrder"),UnitOrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnitOrder) Is Nothing) Then
                Me.tableUnitOrder.InitVars
            End If
        End If
        Me.tablesp_ClientView = CType(MyBase.Tables("sp_ClientView"),sp_ClientViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_ClientView) Is Nothing) Then
                Me.tablesp_ClientView.InitVars
            End If
        End If
        Me.tablespAutoCreateMaturedFundUROrder = CType(MyBase.Tables("spAutoCreateMaturedFundUROrder"),spAutoCreateMaturedFundUROrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespAutoCreateMaturedFundUROrder) Is Nothing) Then
                Me.tablespAutoCreateMaturedFundUROrder.InitVars
            End If
        End If
        Me.tablepvUnitOrderDetails = CType(MyBase.Tables("pvUnitOrderDetails"),pvUnitOrderDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepvUnitOrderDetails) Is Nothing) Then
                Me.tablepvUnitOrderDetails.InitVars
            End If
        End If
        Me.tablesp_GetApprovalScreenView = CType(MyBase.Tables("sp_GetApprovalScreenView"),sp_GetApprovalScreenViewDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_GetApprovalScreenView) Is Nothing) Then
                Me.tablesp_GetApprovalScreenView.InitVars
            End If
        End If
        Me.tablePerfFeeEqualisationTrn = CType(MyBase.Tables("PerfFeeEqualisationTrn"),PerfFeeEqualisationTrnDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePerfFeeEqualisationTrn) Is Nothing) Then
                Me.tablePerfFeeEqualisationTrn.InitVars
            End If
        End If
        Me.tablespGenPerfFeeEqualisation = CType(MyBase.Tables("spGenPerfFeeEqualisation"),spGenPerfFeeEqualisationDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespGenPerfFeeEqualisation) Is Nothing) Then
                Me.tablespGenPerfFeeEqualisation.InitVars
            End If
        End If
        Me.tablepvPerfFeeEqualisationTrn = CType(MyBase.Tables("pvPerfFeeEqualisationTrn"),pvPerfFeeEqualisationTrnDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepvPerfFeeEqualisationTrn) Is Nothing) Then
                Me.tablepvPerfFeeEqualisationTrn.InitVars
            End If
        End If
        Me.tablespUpPerfFeeEqualisation = CType(MyBase.Tables("spUpPerfFeeEqualisation"),spUpPerfFeeEqualisationDataTable)
        If (initTable = true) Then
            If (Not (Me.tablespUpPerfFeeEqualisation) Is Nothing) Then
                Me.tablespUpPerfFeeEqualisation.InitVars
            End If
        End If
        Me.tablesp_GetAccHWM = CType(MyBase.Tables("sp_GetAccHWM"),sp_GetAccHWMDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesp_GetAccHWM) Is Nothing) Then
                Me.tablesp_GetAccHWM.InitVars
            End If
        End If
        Me.tableIncomeDistributionEvent = CType(MyBase.Tables("IncomeDistributionEvent"),IncomeDistributionEventDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncomeDistributionEvent) Is Nothing) Then
                Me.tableIncomeDistributionEvent.InitVars
            End If
        End If
        Me.tablepGetCrCnSumbyValueDate = CType(MyBase.Tables("pGetCrCnSumbyValueDate"),pGetCrCnSumbyValueDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepGetCrCnSumbyValueDate) Is Nothing) Then
                ' This is the last of the 41 table blocks. Control reaches the relation lookups
                ' below only if no cast above has thrown, and by then all 41 table fields have
                ' been set.
                Me.tablepGetCrCnSumbyValueDate.InitVars
            End If
        End If
        ' Relations returns Nothing for an unknown name. If a loaded schema lacks one of these
        ' relations, the field stays Nothing without an error, so code that reads these fields
        ' must allow for Nothing.
        Me.relationFK_SettlementTrn_UnitTrn = Me.Relations("FK_SettlementTrn_UnitTrn")
        ' Bound to the relation whose parent column is UnsettleUnitTran.qAccountCode and whose
        ' child column is IncomeDistMethodSdf.qAccountCode, as InitClass builds it.
        Me.relationFK_IncomeDistMethodSdf_AccountSdf1 = Me.Relations("FK_IncomeDistMethodSdf_AccountSdf1")
        ' Bound to the relation that shares the parent column above and has UnitTrn.qAccountCode
        ' as its child column.
        Me.relationFK_UnitTrn_AccountSdf1 = Me.Relations("FK_UnitTrn_AccountSdf1")
    End Sub
    
    ''' <summary>
    ''' Builds the schema from nothing in three steps: set-level settings, then every table, then
    ''' the relations. The relations must come last because they need column objects from tables
    ''' already added. The order in which tables are added sets their index in Tables, so any code
    ''' reading Tables by position depends on it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        ' DataSetName becomes the root element name in XML written by WriteXml and in the
        ' generated schema. XML written under a different name will not match this set.
        Me.DataSetName = "dsTransaction"
        Me.Prefix = ""
        ' This is the XML target namespace for the set. When data written with a different
        ' namespace is read, its elements do not map onto these tables.
        Me.Namespace = "http://tempuri.org/dsTransaction.xsd"
        ' This setting governs the constraints each table defines on its own columns. The three
        ' relations below add none, because they are built with the createConstraints argument set
        ' to False.
        Me.EnforceConstraints = true
        ' With IncludeSchema, serializing the set writes the full table and relation schema along
        ' with the data, so the receiving side rebuilds the tables from that schema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Tables.Add throws on a second table with the same name in the same namespace, so the
        ' table names added here must stay distinct.
        Me.tablesp_GetFundPrice = New sp_GetFundPriceDataTable()
        ' sp_GetFundPrice is added first, so Tables(0) returns it. A newly constructed table
        ' belongs to no DataSet, so Add accepts it, whereas a table already owned by another set
        ' would make Add throw ArgumentException.
        MyBase.Tables.Add(Me.tablesp_GetFundPrice)
        Me.tablespGenIncomeDistribution = New spGenIncomeDistributionDataTable()
        ' Each Add appends, so a table's index equals the number of Add calls made before it. This
        ' one is at index 1, and moving any pair of lines shifts the index of every table after
        ' it.
        MyBase.Tables.Add(Me.tablespGenIncomeDistribution)
        Me.tablespResetIncomeDistribution = New spResetIncomeDistributionDataTable()
        ' The tables are empty as they are added, so EnforceConstraints, set above, has no rows to
        ' check at this stage.
        MyBase.Tables.Add(Me.tablespResetIncomeDistribution)
        Me.tableIncomeDistributionUnits = New IncomeDistributionUnitsDataTable()
        MyBase.Tables.Add(Me.tableIncomeDistributionUnits)
        Me.tableUnitTrnReversalView = New UnitTrnReversalViewDataTable()
        MyBase.Tables.Add(Me.tableUnitTrnReversalView)
        Me.tableIncomeDistMethodSdf = New IncomeDistMethodSdfDataTable()
        ' IncomeDistMethodSdf goes in at index 5. Its qAccountCodeColumn later becomes the child
        ' column of FK_IncomeDistMethodSdf_AccountSdf1.
        MyBase.Tables.Add(Me.tableIncomeDistMethodSdf)
        Me.tableSettlementTrn = New SettlementTrnDataTable()
        ' SettlementTrn goes in at index 6. Its qTranIDColumn becomes the child column of
        ' FK_SettlementTrn_UnitTrn, so it must be in the set before that relation is added at the
        ' end.
        MyBase.Tables.Add(Me.tableSettlementTrn)
        Me.tableUnitPricesTrn = New UnitPricesTrnDataTable()
        MyBase.Tables.Add(Me.tableUnitPricesTrn)
        Me.tablesp_GetCurrentUnitnValueForRedeemption = New sp_GetCurrentUnitnValueForRedeemptionDataTable()
        MyBase.Tables.Add(Me.tablesp_GetCurrentUnitnValueForRedeemption)
        Me.tableSwitchPadWrk = New SwitchPadWrkDataTable()
        MyBase.Tables.Add(Me.tableSwitchPadWrk)
        Me.tableSwitchPadWrkView = New SwitchPadWrkViewDataTable()
        MyBase.Tables.Add(Me.tableSwitchPadWrkView)
        Me.tableAgentTransbyCloseDate = New AgentTransbyCloseDateDataTable()
        MyBase.Tables.Add(Me.tableAgentTransbyCloseDate)
        Me.tablesp_GetAveragePrice = New sp_GetAveragePriceDataTable()
        MyBase.Tables.Add(Me.tablesp_GetAveragePrice)
        Me.tablesp_GetSwitchCount = New sp_GetSwitchCountDataTable()
        MyBase.Tables.Add(Me.tablesp_GetSwitchCount)
        Me.tableTransferPad = New TransferPadDataTable()
        MyBase.Tables.Add(Me.tableTransferPad)
        Me.tableUnitTrn = New UnitTrnDataTable()
        ' UnitTrn is added at index 15, after its child table SettlementTrn at index 6. The order
        ' of parent and child tables does not matter here, because no relation is created until
        ' every table is in.
        MyBase.Tables.Add(Me.tableUnitTrn)
        Me.tableTransferPadView = New TransferPadViewDataTable()
        MyBase.Tables.Add(Me.tableTransferPadView)
        Me.tableEPF_LoadTransaction = New EPF_LoadTransactionDataTable()
        MyBase.Tables.Add(Me.tableEPF_LoadTransaction)
        Me.tableGetEPFTrnCode = New GetEPFTrnCodeDataTable()
        MyBase.Tables.Add(Me.tableGetEPFTrnCode)
        Me.tablesp_RollFIFOMethod = New sp_RollFIFOMethodDataTable()
        MyBase.Tables.Add(Me.tablesp_RollFIFOMethod)
        Me.tablesp_RollUnitTrnCost = New sp_RollUnitTrnCostDataTable()
        MyBase.Tables.Add(Me.tablesp_RollUnitTrnCost)
        Me.tablespComplianceCheck = New spComplianceCheckDataTable()
        MyBase.Tables.Add(Me.tablespComplianceCheck)
        Me.tablespEODUpdateReInvUnit = New spEODUpdateReInvUnitDataTable()
        MyBase.Tables.Add(Me.tablespEODUpdateReInvUnit)
        Me.tablespIncomeDistAccUnitsDetails = New spIncomeDistAccUnitsDetailsDataTable()
        MyBase.Tables.Add(Me.tablespIncomeDistAccUnitsDetails)
        Me.tableUnsettleUnitTran = New UnsettleUnitTranDataTable()
        ' UnsettleUnitTran goes in at index 24 and supplies the parent column of both account-code
        ' relations built below.
        MyBase.Tables.Add(Me.tableUnsettleUnitTran)
        Me.tablepUnitOrderView = New pUnitOrderViewDataTable()
        MyBase.Tables.Add(Me.tablepUnitOrderView)
        Me.tableTransactionCodeSdf = New TransactionCodeSdfDataTable()
        MyBase.Tables.Add(Me.tableTransactionCodeSdf)
        Me.tablespUpAccByFundHistByTranID = New spUpAccByFundHistByTranIDDataTable()
        MyBase.Tables.Add(Me.tablespUpAccByFundHistByTranID)
        Me.tablespGetReUnitisationTranID = New spGetReUnitisationTranIDDataTable()
        MyBase.Tables.Add(Me.tablespGetReUnitisationTranID)
        Me.tableUnitOrder = New UnitOrderDataTable()
        MyBase.Tables.Add(Me.tableUnitOrder)
        Me.tablesp_ClientView = New sp_ClientViewDataTable()
        MyBase.Tables.Add(Me.tablesp_ClientView)
        Me.tablespAutoCreateMaturedFundUROrder = New spAutoCreateMaturedFundUROrderDataTable()
        MyBase.Tables.Add(Me.tablespAutoCreateMaturedFundUROrder)
        Me.tablepvUnitOrderDetails = New pvUnitOrderDetailsDataTable()
        MyBase.Tables.Add(Me.tablepvUnitOrderDetails)
        Me.tablesp_GetApprovalScreenView = New sp_GetApprovalScreenViewDataTable()
        MyBase.Tables.Add(Me.tablesp_GetApprovalScreenView)
        Me.tablePerfFeeEqualisationTrn = New PerfFeeEqualisationTrnDataTable()
        MyBase.Tables.Add(Me.tablePerfFeeEqualisationTrn)
        Me.tablespGenPerfFeeEqualisation = New spGenPerfFeeEqualisationDataTable()
        MyBase.Tables.Add(Me.tablespGenPerfFeeEqualisation)
        Me.tablepvPerfFeeEqualisationTrn = New pvPerfFeeEqualisationTrnDataTable()
        MyBase.Tables.Add(Me.tablepvPerfFeeEqualisationTrn)
        Me.tablespUpPerfFeeEqualisation = New spUpPerfFeeEqualisationDataTable()
        MyBase.Tables.Add(Me.tablespUpPerfFeeEqualisation)
        Me.tablesp_GetAccHWM = New sp_GetAccHWMDataTable()
        MyBase.Tables.Add(Me.tablesp_GetAccHWM)
        Me.tableIncomeDistributionEvent = New IncomeDistributionEventDataTable()
        MyBase.Tables.Add(Me.tableIncomeDistributionEvent)
        Me.tablepGetCrCnSumbyValueDate = New pGetCrCnSumbyValueDateDataTable()
        ' pGetCrCnSumbyValueDate is the 41st and last table, at index 40, so Tables.Count is 41
        ' once this line has run.
        MyBase.Tables.Add(Me.tablepGetCrCnSumbyValueDate)
        ' The final False means this relation adds no UniqueConstraint on UnitTrn.qTranID and no
        ' ForeignKeyConstraint on SettlementTrn.qTranID, so EnforceConstraints above never checks
        ' it. A SettlementTrn row may hold a qTranID that no UnitTrn row has, and several UnitTrn
        ' rows may share one qTranID. Deleting or changing a UnitTrn row does not cascade to its
        ' settlement rows. Every table is already in the set at this point, which Relations.Add
        ' needs, because it rejects a relation whose columns belong to tables outside this set.
        Me.relationFK_SettlementTrn_UnitTrn = New Global.System.Data.DataRelation("FK_SettlementTrn_UnitTrn", New Global.System.Data.DataColumn() {Me.tableUnitTrn.qTranIDColumn}, New Global.System.Data.DataColumn() {Me.tableSettlementTrn.qTranIDColumn}, false)
        ' The DataRelation constructor on the line above requires the parent and child columns to
        ' share a DataType and throws if they differ. A type change to qTranID in only one of the
        ' two tables therefore stops this set from being built. Relations.Add throws if a relation
        ' of the same name is already present, which keeps the name lookups in InitVars
        ' unambiguous.
        Me.Relations.Add(Me.relationFK_SettlementTrn_UnitTrn)
        ' The parent column is UnsettleUnitTran.qAccountCode and the child column is
        ' IncomeDistMethodSdf.qAccountCode. With no constraints created, UnsettleUnitTran may hold
        ' the same account code in several rows. In that case a child row has more than one parent
        ' row, and only GetParentRows returns all of them.
        Me.relationFK_IncomeDistMethodSdf_AccountSdf1 = New Global.System.Data.DataRelation("FK_IncomeDistMethodSdf_AccountSdf1", New Global.System.Data.DataColumn() {Me.tableUnsettleUnitTran.qAccountCodeColumn}, New Global.System.Data.DataColumn() {Me.tableIncomeDistMethodSdf.qAccountCodeColumn}, false)
        ' Example: UnsettleUnitTran has rows with account codes A and B, and IncomeDistMethodSdf
        ' has one row with A. GetChildRows through this relation returns that child for the A row
        ' and an empty array for the B row. Adding IncomeDistMethodSdf rows never checks for a
        ' matching parent.
        Me.Relations.Add(Me.relationFK_IncomeDistMethodSdf_AccountSdf1)
        ' This relation uses the same parent column as the one above. One UnsettleUnitTran row
        ' therefore reaches both IncomeDistMethodSdf rows and UnitTrn rows through the account
        ' code. It also creates no constraints, so UnitTrn rows may carry account codes absent
        ' from UnsettleUnitTran, and parent edits never cascade.
        Me.relationFK_UnitTrn_AccountSdf1 = New Global.System.Data.DataRelation("FK_UnitTrn_AccountSdf1", New Global.System.Data.DataColumn() {Me.tableUnsettleUnitTran.qAccountCodeColumn}, New Global.System.Data.DataColumn() {Me.tableUnitTrn.qAccountCodeColumn}, false)
        ' UnitTrn is the child here and the parent in FK_SettlementTrn_UnitTrn. A SettlementTrn
        ' row therefore reaches the UnsettleUnitTran rows for its account in two steps:
        ' GetParentRows through the settlement relation, then GetParentRows through this one for
        ' each UnitTrn row found.
        Me.Relations.Add(Me.relationFK_UnitTrn_AccountSdf1)
    End Sub
    
    ''' <summary>
    ''' Designer serialization finds this method by the name pattern ShouldSerialize plus the
    ''' property name. Returning False keeps the sp_GetFundPrice table property out of
    ''' designer-written code. Renaming the property without renaming this method loses that effect.
    ''' The same holds for each ShouldSerialize function below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetFundPrice() As Boolean
        ' Only how the property is kept in designer code is affected. The table, its rows and its
        ' schema are still part of the set and are still written by WriteXml and when the set is
        ' serialized.
        Return false
    End Function
    
    ''' <summary>
    ''' With Just My Code on, the DebuggerNonUserCode attribute makes the debugger step over this
    ''' method. The method is Private, yet the designer still finds it by reflection, so its exact
    ''' name alone ties it to the spGenIncomeDistribution property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespGenIncomeDistribution() As Boolean
        ' The result is a constant, so the decision never depends on the table's contents. An
        ' empty spGenIncomeDistribution table and one full of rows are treated alike.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespResetIncomeDistribution() As Boolean
        ' This function pairs with the spResetIncomeDistribution property, whose table InitClass
        ' adds at index 2. Its result does not move that index, because it affects only designer
        ' code.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIncomeDistributionUnits() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnitTrnReversalView() As Boolean
        ' The property grid uses the same ShouldSerialize result to decide whether a value is
        ' shown as changed. Returning False means the UnitTrnReversalView property is never shown
        ' that way.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIncomeDistMethodSdf() As Boolean
        ' Keeping the IncomeDistMethodSdf property out of designer code does not remove that table
        ' from FK_IncomeDistMethodSdf_AccountSdf1. InitClass builds the relation without calling
        ' any of these functions.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSettlementTrn() As Boolean
        ' FK_SettlementTrn_UnitTrn still links SettlementTrn to UnitTrn whatever this returns,
        ' because relations come from InitClass and InitVars, not from designer code.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnitPricesTrn() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetCurrentUnitnValueForRedeemption() As Boolean
        ' The method name must carry the property name letter for letter, here
        ' sp_GetCurrentUnitnValueForRedeemption. Renaming that property alone would leave this
        ' function unmatched.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSwitchPadWrk() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSwitchPadWrkView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAgentTransbyCloseDate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetAveragePrice() As Boolean
        ' Example: the property sp_GetAveragePrice gives ShouldSerialize plus sp_GetAveragePrice.
        ' The lowercase sp that follows Serialize directly is therefore part of the required name.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetSwitchCount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransferPad() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnitTrn() As Boolean
        ' UnitTrn sits at index 15 and takes part in two relations. Neither its position nor those
        ' relations depend on this result.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransferPadView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeEPF_LoadTransaction() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGetEPFTrnCode() As Boolean
        ' This function pairs with the GetEPFTrnCode table, added at index 18. Like the functions
        ' around it, it takes no arguments and reads no state, so calling it has no side effects.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_RollFIFOMethod() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_RollUnitTrnCost() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespComplianceCheck() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespEODUpdateReInvUnit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespIncomeDistAccUnitsDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnsettleUnitTran() As Boolean
        ' UnsettleUnitTran, at index 24, is the parent of both account-code relations. Designer
        ' code omits its property, but code that walks those relations still reaches the table
        ' through the relation objects.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepUnitOrderView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransactionCodeSdf() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespUpAccByFundHistByTranID() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespGetReUnitisationTranID() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeUnitOrder() As Boolean
        ' This function pairs with the UnitOrder table at index 29. Renaming the UnitOrder
        ' property without renaming this method would let the designer fall back to its default
        ' handling for that property.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_ClientView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespAutoCreateMaturedFundUROrder() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepvUnitOrderDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetApprovalScreenView() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePerfFeeEqualisationTrn() As Boolean
        ' This function pairs with the PerfFeeEqualisationTrn table at index 34. A table added in
        ' InitClass is still created and added whether or not it has a function like this one.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespGenPerfFeeEqualisation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepvPerfFeeEqualisationTrn() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializespUpPerfFeeEqualisation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializesp_GetAccHWM() As Boolean
        ' This function pairs with the sp_GetAccHWM table at index 38. Its result is a fixed
        ' False, like that of each ShouldSerialize function shown here.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeIncomeDistributionEvent() As Boolean
        ' IncomeDistributionEvent is the table at index 39, and this is the last function in the
        ' class. As with the others, only its name links it to its property.
        Return false
    End Function
    
End Class
