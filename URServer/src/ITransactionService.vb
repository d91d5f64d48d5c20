' Declares the WCF contract for fund transaction work: unit orders, unit transactions, switches,
' transfers, unit prices, income distribution, compliance checks, approvals and performance fee
' equalisation. Most reads return typed tables from the dsTransaction dataset, plus one from
' dsAccount. Writes either send a typed table back to an Update Sub or pass an untyped DataTable
' to a processing operation. Many processing operations report problems through ByRef message
' strings or a Boolean result, and WCF carries those ByRef values back in the reply message. As in
' the settings contract, exception shielding turns exceptions from an implementation into
' ServiceFault faults.
Imports System.ServiceModel
Imports Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF

<ServiceContract()> _
<ExceptionShielding()> _
Public Interface ITransactionService
    ''' <summary>
    ''' Filters by value date, status and fund code and returns the pvUnitOrderDetails table, which
    ''' has no Update operation here; edits go through UnitOrder tables and UpdateUnitOrder.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitOrderByValueDateNFilterOutStatus(ByVal v_dtValueDate As Date, ByVal v_sStatus As String, ByVal v_sFundCode As String) As dsTransaction.pvUnitOrderDetailsDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitOrderFilterOutbyStatus(ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitOrderbyOrderID(ByVal v_sOrderID As String) As dsTransaction.UnitOrderDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitOrderforOrderScreen(ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As dsTransaction.pUnitOrderViewDataTable

    ''' <summary>
    ''' Accepts the UnitOrderDataTable returned by GetUnitOrderbyOrderID,
    ''' GetUnitOrderFilterOutbyStatus, GetOrdersbyStatus and GetOrdersbyAccFundAgentTradeDateStatus.
    ''' The table travels with its row states, so rows edited after one of those reads can be sent
    ''' straight back.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateUnitOrder(ByVal v_DT As dsTransaction.UnitOrderDataTable)

    ''' <summary>
    ''' Accepts the SwitchPadWrkDataTable from the GetSwitchpadby reads; GetSwitchpadview and
    ''' GetSwitchpadviewwithStatus return the SwitchPadWrkView type, which cannot be passed here.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateSwitchPadwrk(ByVal v_DT As dsTransaction.SwitchPadWrkDataTable)

    ''' <summary>
    ''' Accepts the UnitTrnDataTable returned by GetUnitTrnbyTrnID,
    ''' GetUnitTrnsByAccountCodeXReversal, GetDataByqFundCode, GetTrnsByFundAccountAccDateXReversal,
    ''' GetTrnsByFundAccountAgent and GetUnitTrnForEditingScreen.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateUnitTrn(ByVal v_DT As dsTransaction.UnitTrnDataTable)

    ''' <summary>
    ''' Accepts the TransferPadDataTable from the GetTransferPad reads; GetTransferPadView returns a
    ''' different table type with no update path here.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateTransferPad(ByVal v_DT As dsTransaction.TransferPadDataTable)

    ''' <summary>
    ''' The IDs arrive as one String rather than an array, so the caller and the service must agree
    ''' on how it is split. The empty-string default for v_sPaymentReference exists only in this VB
    ''' declaration: WCF metadata does not carry parameter defaults, so clients built from the
    ''' service description must supply it.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateOrderSwitchTransferStatusbyIDArray(ByVal v_sIDList As String, ByVal v_sStatus As String, ByVal v_sType As String, Optional ByVal v_sPaymentReference As String = "")

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitTrnbyTrnID(ByVal v_sTrnID As String) As dsTransaction.UnitTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitTrnsByAccountCodeXReversal(ByVal v_sAccount As String) As dsTransaction.UnitTrnDataTable

    ''' <summary>
    ''' Takes a transaction code, two dates, account, agent and fund. GetUnitTrnForEditingScreen
    ''' takes the identical parameter list but returns the UnitTrn table that UpdateUnitTrn accepts,
    ''' instead of this reversal view.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitTrnReversalView(ByVal v_sTrnCode As String, ByVal v_dtAccDate As Date, ByVal v_dtEndDate As Date, ByVal v_sAccount As String, ByVal sAgent As String, ByVal v_sFund As String) As dsTransaction.UnitTrnReversalViewDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitTrnForEditingScreen(ByVal v_sTrnCode As String, ByVal v_dtAccDate As Date, ByVal v_dtEndDate As Date, ByVal v_sAccount As String, ByVal sAgent As String, ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetDataByqFundCode(ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTrnsByFundAccountAccDateXReversal(ByVal v_sAccount As String, ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnsettleUnitTrn(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dtDate As Date, ByVal v_sTrnCode As String) As dsTransaction.UnsettleUnitTranDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetOrdersbyStatus(ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetOrdersbyAccFundAgentTradeDateStatus(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dtTradeDate As Date, ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadbySwitchID(ByVal v_sSwitchID As String) As dsTransaction.SwitchPadWrkDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadbyAccFundFromToAccdateStatus(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadbyAccdateXinStatus(ByVal v_dtAccdate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadview(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date) As dsTransaction.SwitchPadWrkViewDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadviewwithStatus(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkViewDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitPricesTrnbyFundValuedate(ByVal v_sFund As String, ByVal v_dtValueDate As Date) As dsTransaction.UnitPricesTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetFundPriceView(ByVal v_dtValueDate As Date, ByVal v_dtLastValDate As Date, ByVal v_sFund As String) As dsTransaction.sp_GetFundPriceDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetUnitPricesbyFundValueDtRange(ByVal v_sFund As String, ByVal v_dtStart As Date, ByVal v_dtEnd As Date) As dsTransaction.UnitPricesTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetAgentTransaction(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDate As Date) As dsTransaction.AgentTransbyCloseDateDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetCurrentUnitsValueforRedemption(ByVal v_dtAccDate As Date, ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_StatusList As String, ByVal v_sOrderID As String, ByVal v_sAgent As String) As dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable

    ''' <summary>
    ''' The status is typed as Object rather than String, here and in GetSwitchpadbyStatus, so the
    ''' serializer writes the runtime type with the value; any type other than a primitive such as
    ''' String must be known to the service's serializer.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadbyXStatus(ByVal v_sStatus As Object) As dsTransaction.SwitchPadWrkDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadbyStatus(ByVal v_sStatus As Object) As dsTransaction.SwitchPadWrkDataTable

    ''' <summary>
    ''' v_sAccDate is a Date despite its s prefix, like every other v_sAccDate in this contract.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchpadby2AccDaten2Status(ByVal v_sStatus As String, ByVal v_sAccDate As Date) As dsTransaction.SwitchPadWrkDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSwitchCount(ByVal v_sFundCode As String, ByVal v_sAccDate As Date) As dsTransaction.sp_GetSwitchCountDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPad() As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadByAccDatenStatus(ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadByAccDateXStatus(ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadByFundAccountAgentAccDateStatus(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadByStatus(ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadByTranID(ByVal v_sTranID As String) As dsTransaction.TransferPadDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTransferPadView(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadViewDataTable

    ''' <summary>
    ''' Only the file location string crosses the wire, not the file's contents. dtManual is an
    ''' untyped DataTable, and WCF can serialize a DataTable only if its TableName is set. The
    ''' result comes back as a String, not a table.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function PriceUpload(ByVal sFileLoc As String, ByVal sType As String, ByVal dtManual As DataTable) As String

    ''' <summary>
    ''' Accepts the UnitPricesTrn table from GetUnitPricesTrnbyFundValuedate or
    ''' GetUnitPricesbyFundValueDtRange; GetFundPriceView returns a different type with no update
    ''' path here.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateUnitPrices(ByVal v_DT As dsTransaction.UnitPricesTrnDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetIncomeDistMethod(ByVal v_sAccount As String, ByVal v_sFund As String) As dsTransaction.IncomeDistMethodSdfDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetIncomeDistEventbyID(ByVal v_sEventID As String) As dsTransaction.IncomeDistributionEventDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetIncomeDistEventbyExDate(ByVal v_dtExDate As Date) As dsTransaction.IncomeDistributionEventDataTable

    ''' <summary>
    ''' A Sub despite its Get name: the two computed figures come back through the ByRef r_DistUnit
    ''' and r_DistWTHUnit, which WCF returns in the reply. Their incoming values are also sent in
    ''' the request.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub GetIncomeDistUnitbyFund(ByVal v_sFund As String, ByVal v_dtExDate As Date, ByVal v_sDistMethod As String, ByVal v_dDistPerUnit As Double, ByRef r_DistUnit As Double, ByRef r_DistWTHUnit As Double)

    ''' <summary>
    ''' Pairs with GetIncomeDistMethod, which returns this table type. UpdateIncomeDistEvent pairs
    ''' the same way with GetIncomeDistEventbyID and GetIncomeDistEventbyExDate.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateIncomeDisMethod(ByVal v_DT As dsTransaction.IncomeDistMethodSdfDataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateIncomeDistEvent(ByVal v_DT As dsTransaction.IncomeDistributionEventDataTable)

    ''' <summary>
    ''' Reports only through r_sMsg, since a Sub has no return value; CancelIncomeDistEvent follows
    ''' the same pattern, keyed by event ID alone.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub ResetIncomeDistribution(ByVal v_sEventID As String, ByVal v_sFund As String, ByVal v_dtExDate As Date, ByRef r_sMsg As String)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTrnsByFundAccountAgent(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String) As dsTransaction.UnitTrnDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetDetailsByFundAccountAgent(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String) As dsTransaction.sp_ClientViewDataTable

    ''' <summary>
    ''' Returns a Boolean and also passes ErrMsg back ByRef, so callers should read both.
    ''' EditUnitTrn and CancelUnitTrn have the same shape but take an untyped DataTable.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function ReverseUnitTrn(ByVal v_sTrnID As String, ByVal v_dtRevDate As Date, ByRef ErrMsg As String) As Boolean

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function EditUnitTrn(ByVal v_sDT As DataTable, ByRef ErrMsg As String) As Boolean

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function CancelUnitTrn(ByVal v_sDT As DataTable, ByVal v_dtCancelDate As Date, ByRef ErrMsg As String) As Boolean


    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function EPF_LoadTransaction(ByVal userId As String) As dsTransaction.EPF_LoadTransactionDataTable


    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetTrnCodeSdfbyTrnCode(ByVal v_sTrnCode As String) As dsTransaction.TransactionCodeSdfDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub UpdateTransactionCodeSdf(ByVal v_DT As dsTransaction.TransactionCodeSdfDataTable)


    ''' <summary>
    ''' The amount is a Decimal, unlike the Double values in the income distribution and performance
    ''' fee operations, so its decimal digits cross the call exactly.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function ComplianceCheck(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_sTrnCode As String, ByVal v_dtValDate As Date, ByVal v_dAmount As Decimal) As dsTransaction.spComplianceCheckDataTable


    ''' <summary>
    ''' Both dates are Date values despite their s prefix, and a Boolean breach flag narrows the
    ''' list. Approving or rejecting goes through TransactionApproval and TransactionRejection with
    ''' an untyped table.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetApprovalScreenView(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sStartDate As Date, ByVal v_sEndDate As Date, ByVal v_sStatus As String, ByVal v_sBreachFlag As Boolean) As dsTransaction.sp_GetApprovalScreenViewDataTable

    ''' <summary>
    ''' The table is ByRef, so WCF sends it to the service and returns the service's version in the
    ''' reply, where a proxy replaces the caller's reference. Other references to the original table
    ''' will not see those changes. TransactionRejection works the same way.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub TransactionApproval(ByRef v_sDT As DataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub TransactionRejection(ByRef v_sDT As DataTable)

    ''' <summary>
    ''' Returns a single Date rather than a table.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetSettDate(ByVal v_sFundCode As String, ByVal v_sAgentCode As String, ByVal v_sTrnCode As String, ByVal v_dtValueDate As Date, ByVal v_iActual As Integer) As Date

    ''' <summary>
    ''' The only operation here that returns a dsAccount table rather than a dsTransaction one, so
    ''' clients of this contract need both typed datasets.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetHoldingByFundAccountAgent(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String) As dsAccount.AccountByFundHstDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetDistUnitByFundAccDetails(ByVal v_sFundCode As String, ByVal v_dtDate As Date, ByVal v_sDistMethod As String) As dsTransaction.spIncomeDistAccUnitsDetailsDataTable

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub CancelIncomeDistEvent(ByVal v_sEventID As String, ByRef r_sMsg As String)

    ''' <summary>
    ''' Takes an untyped DataTable, unlike UpdateUnitOrder, which takes the typed
    ''' UnitOrderDataTable. The outcome comes back through both the Boolean and r_sErrMsg.
    ''' </summary>
    <OperationContract()> _
     <FaultContract(GetType(ServiceFault))> _
    Function SaveUnitOrder(ByVal v_DT As DataTable, ByRef r_sErrMsg As String) As Boolean

    ''' <summary>
    ''' Besides the Boolean, two ByRef strings, r_sMsg and r_sErrmsg, come back, so two separate
    ''' texts arrive with the result.
    ''' </summary>
    <OperationContract()> _
     <FaultContract(GetType(ServiceFault))> _
    Function ReUnitisationProcess(ByVal v_sFundCode As String, ByVal v_dtAccDate As Date, ByRef r_sMsg As String, ByRef r_sErrmsg As String) As Boolean

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetCrCnSummaryByValueDate(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date, ByVal v_sFundUniverse As String, ByVal v_sFundCode As String) As dsTransaction.pGetCrCnSumbyValueDateDataTable


    ''' <summary>
    ''' v_sMsg is ByRef even though the other ByRef message parameters here use the r_ prefix, so
    ''' its value is sent back to the caller in the reply.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function UploadCRCNToOP(ByVal v_DT As DataTable, ByRef v_sMsg As String) As Boolean

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Function GetPerfFeeEqualisationData(ByVal v_dtValDate As Date, ByVal v_sFundCode As String) As dsTransaction.pvPerfFeeEqualisationTrnDataTable

    ''' <summary>
    ''' Returns nothing, so results must be read back afterwards, for example with
    ''' GetPerfFeeEqualisationData. The override and NAV inputs are Doubles, so a decimal value such
    ''' as 0.1 may not be held exactly.
    ''' </summary>
    <OperationContract()> _
       <FaultContract(GetType(ServiceFault))> _
    Sub GenPerfFeeEqualisation(ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, ByVal v_sFundCode As String, ByVal v_sMasterID As String, ByVal v_dOvrFundHWM As Double, ByVal v_dOvrGrossPerfFeePrice As Double, ByVal v_dNAVPrice As Double)

    ''' <summary>
    ''' v_sFundCode has no ByVal keyword, and Visual Basic treats an unmarked parameter as ByVal, so
    ''' it behaves like the others; the same holds for v_dtRevDate in RevPerfFeeEqualUploadedTrn.
    ''' </summary>
    <OperationContract()> _
   <FaultContract(GetType(ServiceFault))> _
    Sub SaveNProcessPerfFeeEqual(ByVal v_DT As DataTable, ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, v_sFundCode As String, ByVal v_sMasterID As String)

    ''' <summary>
    ''' This and RevPerfFeeEqualUploadedTrn take untyped DataTables and return nothing, so the only
    ''' way a failure can reach the caller is as a ServiceFault.
    ''' </summary>
    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub CancelPerfFeeEqualTrn(ByVal v_DT As DataTable)

    <OperationContract()> _
    <FaultContract(GetType(ServiceFault))> _
    Sub RevPerfFeeEqualUploadedTrn(ByVal v_DT As DataTable, v_dtRevDate As Date)


End Interface
