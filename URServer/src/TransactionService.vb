''' <summary>
''' WCF entry point for the transaction screens. Every method builds a new table adapter or
''' ClassTransaction per call and keeps no state between calls, so one instance can serve any
''' caller. Each adapter gets its own connection from FendarenCommon.GetConnection.
''' </summary>
Public Class TransactionService
    Implements ITransactionService

    Public Function GetUnitOrderByValueDateNFilterOutStatus(ByVal v_dtValueDate As Date, ByVal v_sStatus As String, ByVal v_sFundCode As String) As dsTransaction.pvUnitOrderDetailsDataTable Implements ITransactionService.GetUnitOrderByValueDateNFilterOutStatus
        Dim TableAdapter As New dsTransactionTableAdapters.pvUnitOrderDetailsTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The parameters are reordered here: the signature gives value date, status, fund code,
        ' but the adapter query takes the fund code second and the status third. Both are strings,
        ' so swapping them back would still compile while handing each value to the other query
        ' parameter.
        Return TableAdapter.GetDataByValueDateNFilterOutStatus(v_dtValueDate, v_sFundCode, v_sStatus)
    End Function

    ''' <summary>
    ''' Unlike most methods here, this one goes through ClassTransaction instead of a table adapter.
    ''' Its filtering and connection handling are whatever
    ''' ClassTransaction.GetUnitOrderFilterOutbyStatus does. GetOrdersbyStatus further down takes
    ''' the same status string and returns the same table type, but calls an adapter query directly.
    ''' </summary>
    Public Function GetUnitOrderFilterOutbyStatus(ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable Implements ITransactionService.GetUnitOrderFilterOutbyStatus
        Dim oTransaction As New ClassTransaction
        Return oTransaction.GetUnitOrderFilterOutbyStatus(v_sStatus)
    End Function

    ''' <summary>
    ''' The result is always a table. An unknown order ID gives an empty UnitOrderDataTable rather
    ''' than Nothing, because a generated GetDataBy method creates a new table and fills it.
    ''' </summary>
    Public Function GetUnitOrderbyOrderID(ByVal v_sOrderID As String) As dsTransaction.UnitOrderDataTable Implements ITransactionService.GetUnitOrderbyOrderID
        Dim TableAdapter As New dsTransactionTableAdapters.UnitOrderTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByOrderID(v_sOrderID)
    End Function

    ''' <summary>
    ''' oDT holds an adapter, not a data table. The five arguments pass through in signature order:
    ''' fund, account, agent, then the start and end dates of the range.
    ''' </summary>
    Public Function GetUnitOrderforOrderScreen(ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date) As dsTransaction.pUnitOrderViewDataTable Implements ITransactionService.GetUnitOrderforOrderScreen
        Dim oDT As New dsTransactionTableAdapters.pUnitOrderViewTableAdapter
        oDT.Connection = FendarenCommon.GetConnection
        Return oDT.GetDataByAccAgentFundNDate(v_sFund, v_sAccount, v_sAgent, v_dtStartDate, v_dtEndDate)
    End Function

    Public Function GetUnitTrnbyTrnID(ByVal v_sTrnID As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetUnitTrnbyTrnID
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByTranID(v_sTrnID)
    End Function

    ''' <summary>
    ''' This method adds no sorting. Any row order the client depends on comes from the adapter
    ''' query it calls, whose name ends in OrderbyDESC.
    ''' </summary>
    Public Function GetUnitTrnsByAccountCodeXReversal(ByVal v_sAccount As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetUnitTrnsByAccountCodeXReversal
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByAccountCodeXReversalOrderbyDESC(v_sAccount)
    End Function

    ''' <summary>
    ''' sAgent lacks the v_ prefix used by the other parameters. It still goes in the same position,
    ''' and all six arguments reach GetUnitTrnForReversal in signature order.
    ''' </summary>
    Public Function GetUnitTrnReversalView(ByVal v_sTrnCode As String, ByVal v_dtAccDate As Date, ByVal v_dtEndDate As Date, ByVal v_sAccount As String, ByVal sAgent As String, ByVal v_sFund As String) As dsTransaction.UnitTrnReversalViewDataTable Implements ITransactionService.GetUnitTrnReversalView
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnReversalViewTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetUnitTrnForReversal(v_sTrnCode, v_dtAccDate, v_dtEndDate, v_sAccount, sAgent, v_sFund)
    End Function
    ''' <summary>
    ''' This takes the same six parameters as GetUnitTrnReversalView but returns plain
    ''' UnitTrnDataTable rows. Those rows share a schema with what UpdateUnitTrn accepts, so an
    ''' edited table can be sent back through it.
    ''' </summary>
    Public Function GetUnitTrnForEditingScreen(ByVal v_sTrnCode As String, ByVal v_dtAccDate As Date, ByVal v_dtEndDate As Date, ByVal v_sAccount As String, ByVal sAgent As String, ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetUnitTrnForEditingScreen
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataForEditingScreen(v_sTrnCode, v_dtAccDate, v_dtEndDate, v_sAccount, sAgent, v_sFund)
    End Function

    Public Function GetDataByqFundCode(ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetDataByqFundCode
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByqFundCode(v_sFund)
    End Function

    Public Function GetTrnsByFundAccountAccDateXReversal(ByVal v_sAccount As String, ByVal v_sFund As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetTrnsByFundAccountAccDateXReversal
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The lower date bound is fixed on the server: g_dtBizDate(0).AddYears(-1), one calendar
        ' year before the first entry of the global business-date array. AddYears keeps the day
        ' and month, except that 29 February becomes 28 February. The fund is passed before the
        ' account, the reverse of this method's parameter list.
        Return TableAdapter.GetDataByFundAccountAccDaterangeXReversal(v_sFund, v_sAccount, g_dtBizDate(0).AddYears(-1))
    End Function

    Public Function GetTrnsByFundAccountAgent(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String) As dsTransaction.UnitTrnDataTable Implements ITransactionService.GetTrnsByFundAccountAgent
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The adapter expects account, agent, fund, while the caller supplies account, fund,
        ' agent. The reorder here must stay in step with the query's parameter order.
        Return TableAdapter.GetDataByFundAccountAgent(v_sAccount, v_sAgent, v_sFund)
    End Function

    Public Function GetDetailsByFundAccountAgent(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String) As dsTransaction.sp_ClientViewDataTable Implements ITransactionService.GetDetailsByFundAccountAgent
        Dim TableAdapter As New dsTransactionTableAdapters.sp_ClientViewTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' This uses the same account, agent, fund reorder as GetTrnsByFundAccountAgent, but reads
        ' the sp_ClientView adapter. The result is therefore sp_ClientViewDataTable rows, not
        ' UnitTrn rows.
        Return TableAdapter.GetByFundAccountAgent(v_sAccount, v_sAgent, v_sFund)
    End Function

    Public Function GetUnsettleUnitTrn(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dtDate As Date, ByVal v_sTrnCode As String) As dsTransaction.UnsettleUnitTranDataTable Implements ITransactionService.GetUnsettleUnitTrn
        Dim TableAdapter As New dsTransactionTableAdapters.UnsettleUnitTranTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' This is a third reorder: GetUnsettleData wants fund, agent, account, then the date and
        ' transaction code. The method signature starts with account, fund, agent, so all three
        ' string positions change on the way in.
        Return TableAdapter.GetUnsettleData(v_sFund, v_sAgent, v_sAccount, v_dtDate, v_sTrnCode)
    End Function

    Public Function GetOrdersbyStatus(ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable Implements ITransactionService.GetOrdersbyStatus
        Dim TableAdapter As New dsTransactionTableAdapters.UnitOrderTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' This reads UnitOrder rows through the adapter directly, with the status string passed
        ' unchanged. Whatever the filter keeps or drops is decided by GetDataFilterOutByStatus.
        Return TableAdapter.GetDataFilterOutByStatus(v_sStatus)
    End Function
    Public Function GetOrdersbyAccFundAgentTradeDateStatus(ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_sAgent As String, ByVal v_dtTradeDate As Date, ByVal v_sStatus As String) As dsTransaction.UnitOrderDataTable Implements ITransactionService.GetOrdersbyAccFundAgentTradeDateStatus
        Dim TableAdapter As New dsTransactionTableAdapters.UnitOrderTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' All five values go to the adapter in signature order. Account, fund and agent are
        ' strings, so their positions must match the query exactly.
        Return TableAdapter.GetDataByAccFundAgentTradeDateStatus(v_sAccount, v_sFund, v_sAgent, v_dtTradeDate, v_sStatus)
    End Function
    Public Function GetSwitchpadbySwitchID(ByVal v_sSwitchID As String) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadbySwitchID
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataBySwitchID(v_sSwitchID)
    End Function
    Public Function GetSwitchpadbyAccFundFromToAccdateStatus(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadbyAccFundFromToAccdateStatus
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' FundFrom and FundTo keep their order here. Both are strings, so swapping them would
        ' compile and pass each fund code to the other query parameter.
        Return TableAdapter.GetDataByAccountFundFromToAccDateStatus(v_sAccount, v_sFundFrom, v_sFundTo, v_dtAccDate, v_sStatus)
    End Function
    Public Function GetSwitchpadbyAccdateXinStatus(ByVal v_dtAccdate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadbyAccdateXinStatus
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The status string is passed unchanged. Any format it must have, such as a single code or
        ' several codes, is set by GetDataByAccDateXinStatus and not checked here.
        Return TableAdapter.GetDataByAccDateXinStatus(v_dtAccdate, v_sStatus)
    End Function

    Public Function GetSwitchpadview(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date) As dsTransaction.SwitchPadWrkViewDataTable Implements ITransactionService.GetSwitchpadview
        Dim oswitchview As New dsTransactionTableAdapters.SwitchPadWrkViewTableAdapter
        oswitchview.Connection = FendarenCommon.GetConnection
        ' This uses the same account, fund-from, fund-to and date filter as
        ' GetSwitchpadbyAccFundFromToAccdateStatus, without status. It reads the SwitchPadWrkView
        ' adapter, so its rows are a different table type from the SwitchPadWrkDataTable that
        ' UpdateSwitchPadwrk accepts.
        Return oswitchview.GetSwitchpadViewByAccFundtoFromAccdate(v_sAccount, v_sFundFrom, v_sFundTo, v_dtAccDate)
    End Function

    Public Function GetSwitchpadviewwithStatus(ByVal v_sAccount As String, ByVal v_sFundFrom As String, ByVal v_sFundTo As String, ByVal v_dtAccDate As Date, ByVal v_sStatus As String) As dsTransaction.SwitchPadWrkViewDataTable Implements ITransactionService.GetSwitchpadviewwithStatus
        Dim PadWrkView As New dsTransactionTableAdapters.SwitchPadWrkViewTableAdapter
        PadWrkView.Connection = FendarenCommon.GetConnection
        ' This is the status-filtered form of GetSwitchpadview. The arguments keep the same order,
        ' with the status added last.
        Return PadWrkView.GetDataByFundtoFromAccdateStatus(v_sAccount, v_sFundFrom, v_sFundTo, v_dtAccDate, v_sStatus)
    End Function

    Public Function GetAgentTransaction(ByVal v_dtLstCloseDate As Date, ByVal v_dtCloseDate As Date) As dsTransaction.AgentTransbyCloseDateDataTable Implements ITransactionService.GetAgentTransaction
        Dim TableAdapter As New dsTransactionTableAdapters.AgentTransbyCloseDateTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The last close date goes first and the current close date second, both passed unchanged
        ' to the range query. Nothing here checks that the first is earlier than the second.
        Return TableAdapter.GetAgentTransationbyAccDaterange(v_dtLstCloseDate, v_dtCloseDate)
    End Function

    Public Function GetCurrentUnitsValueforRedemption(ByVal v_dtAccDate As Date, ByVal v_sAccount As String, ByVal v_sFund As String, ByVal v_StatusList As String, ByVal v_sOrderID As String, ByVal v_sAgent As String) As dsTransaction.sp_GetCurrentUnitnValueForRedeemptionDataTable Implements ITransactionService.GetCurrentUnitsValueforRedemption
        Dim TableAdapter As New dsTransactionTableAdapters.sp_GetCurrentUnitnValueForRedeemptionTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' v_StatusList is one string, handed on as it stands. Fund and account swap places here:
        ' the adapter receives v_dtAccDate, fund, account, status list, order ID, agent.
        Return TableAdapter.GetCurrentUnitsValueForRedeemOrder(v_dtAccDate, v_sFund, v_sAccount, v_StatusList, v_sOrderID, v_sAgent)
    End Function

    ''' <summary>
    ''' v_sStatus has no As clause, so it is typed Object, which compiles only with Option Strict
    ''' Off. It is converted to the adapter parameter's type at the call. GetSwitchpadbyStatus below
    ''' has the same form.
    ''' </summary>
    Public Function GetSwitchpadbyXStatus(ByVal v_sStatus) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadbyXStatus
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataNotinStatus(v_sStatus)
    End Function
    Public Function GetSwitchpadbyStatus(ByVal v_sStatus) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadbyStatus
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByStatus(v_sStatus)
    End Function

    Public Function GetSwitchpadby2AccDaten2Status(ByVal v_sStatus As String, ByVal v_sAccDate As Date) As dsTransaction.SwitchPadWrkDataTable Implements ITransactionService.GetSwitchpadby2AccDaten2Status
        Dim PadWrk As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        PadWrk.Connection = FendarenCommon.GetConnection
        ' Status comes before the date in both the signature and the adapter call. v_sAccDate is a
        ' Date despite its s prefix.
        Return PadWrk.GetDataBy2AccDate2Status(v_sStatus, v_sAccDate)
    End Function

    Public Function GetSwitchCount(ByVal v_sFundCode As String, ByVal v_sAccDate As Date) As dsTransaction.sp_GetSwitchCountDataTable Implements ITransactionService.GetSwitchCount
        Dim TableAdapter As New dsTransactionTableAdapters.sp_GetSwitchCountTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' This returns the sp_GetSwitchCount table rather than switch rows. The fund code and date
        ' pass through unchanged.
        Return TableAdapter.GetSwitchCountbyFundCodenAccDate(v_sFundCode, v_sAccDate)
    End Function

    Public Function GetTransferPad() As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPad
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' GetData with no arguments runs the adapter's main query without any filter. The whole
        ' transfer pad table comes back in one response.
        Return TableAdapter.GetData
    End Function

    Public Function GetTransferPadByAccDatenStatus(ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPadByAccDatenStatus
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' GetTransferPadByAccDatenStatus and GetTransferPadByAccDateXStatus take identical
        ' arguments. Which rows each keeps for the given status is decided only by its own adapter
        ' query.
        Return TableAdapter.GetDataByAccDatenStatus(v_sAccDate, v_sStatus)
    End Function

    Public Function GetTransferPadByAccDateXStatus(ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPadByAccDateXStatus
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByAccDateXStatus(v_sAccDate, v_sStatus)
    End Function

    Public Function GetTransferPadByFundAccountAgentAccDateStatus(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPadByFundAccountAgentAccDateStatus
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' All five arguments pass in signature order: fund code, account, agent, date, status.
        Return TableAdapter.GetDataByFundAccountAgentAccDateStatus(v_sFundCode, v_sAccount, v_sAgent, v_sAccDate, v_sStatus)
    End Function

    Public Function GetTransferPadByStatus(ByVal v_sStatus As String) As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPadByStatus
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByStatus(v_sStatus)
    End Function

    Public Function GetTransferPadByTranID(ByVal v_sTranID As String) As dsTransaction.TransferPadDataTable Implements ITransactionService.GetTransferPadByTranID
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByTranID(v_sTranID)
    End Function
    Public Function GetTransferPadView(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sAccDate As Date, ByVal v_sStatus As String) As dsTransaction.TransferPadViewDataTable Implements ITransactionService.GetTransferPadView
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadViewTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' TransferPadView rows have no Update method in this class. Saved changes go through
        ' UpdateTransferPad, which accepts TransferPadDataTable rows.
        Return TableAdapter.GetDataByFundAccountAgentAccdateStatus(v_sFundCode, v_sAccount, v_sAgent, v_sAccDate, v_sStatus)
    End Function

    Public Function GetSettDate(ByVal v_sFundCode As String, ByVal v_sAgentCode As String, ByVal v_sTrnCode As String, ByVal v_dtValueDate As Date, ByVal v_iActual As Integer) As Date Implements ITransactionService.GetSettDate
        Dim oTransaction As New ClassTransaction
        ' v_iActual is forwarded unchanged. The single Date result is whatever
        ' ClassTransaction.GetSettDate computes from the fund, agent, transaction code and value
        ' date.
        Return oTransaction.GetSettDate(v_sFundCode, v_sAgentCode, v_sTrnCode, v_dtValueDate, v_iActual)
    End Function

    Public Function GetHoldingByFundAccountAgent(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String) As dsAccount.AccountByFundHstDataTable Implements ITransactionService.GetHoldingByFundAccountAgent
        Dim TableAdapter As New dsAccountTableAdapters.AccountByFundHstTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' This is the only method here that reads the dsAccount dataset rather than dsTransaction.
        ' Its argument order of fund, account, agent matches the signature.
        Return TableAdapter.GetHoldingByFundAccountAgent(v_sFundCode, v_sAccountCode, v_sAgentCode)
    End Function

    Public Function GetCrCnSummaryByValueDate(ByVal v_dtStartDate As Date, ByVal v_dtEndDate As Date, ByVal v_sFundUniverse As String, ByVal v_sFundCode As String) As dsTransaction.pGetCrCnSumbyValueDateDataTable Implements ITransactionService.GetCrCnSummaryByValueDate
        Dim otransactio As New ClassTransaction
        Return otransactio.GetCrCnSummaryByValueDate(v_dtStartDate, v_dtEndDate, v_sFundUniverse, v_sFundCode)
    End Function

    Public Sub UpdateUnitOrder(ByVal v_DT As dsTransaction.UnitOrderDataTable) Implements ITransactionService.UpdateUnitOrder
        Dim TableAdapter As New dsTransactionTableAdapters.UnitOrderTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' Update writes each added, modified or deleted row according to its RowState and sends
        ' nothing for unchanged rows. A table whose rows are all Unchanged causes no database
        ' writes. The same applies to every Update call in this class.
        TableAdapter.Update(v_DT)
    End Sub
    Public Sub UpdateSwitchPadwrk(ByVal v_DT As dsTransaction.SwitchPadWrkDataTable) Implements ITransactionService.UpdateSwitchPadwrk
        Dim TableAdapter As New dsTransactionTableAdapters.SwitchPadWrkTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub

    Public Sub UpdateUnitTrn(ByVal v_DT As dsTransaction.UnitTrnDataTable) Implements ITransactionService.UpdateUnitTrn
        Dim TableAdapter As New dsTransactionTableAdapters.UnitTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub

    Public Sub UpdateTransferPad(ByVal v_DT As dsTransaction.TransferPadDataTable) Implements ITransactionService.UpdateTransferPad
        Dim TableAdapter As New dsTransactionTableAdapters.TransferPadTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub

    Public Sub UpdateOrderSwitchTransferStatusbyIDArray(ByVal v_sID As String, ByVal v_sStatus As String, ByVal v_sType As String, Optional ByVal v_sPaymentReference As String = "") Implements ITransactionService.UpdateOrderSwitchTransferStatusbyIDArray
        Dim oTransaction As New ClassTransaction
        ' Under the default binary string comparison, the match is exact and case-sensitive. Only
        ' "ORDER", "SWITCH" and "TRANSFER" trigger an update; any other value, including lowercase
        ' forms, does nothing and raises no error. v_sID and v_sPaymentReference, which defaults
        ' to an empty string, go to ClassTransaction as they are.
        If v_sType = "ORDER" Then
            oTransaction.UpdateOrderStatusbyIDArray(v_sID, v_sStatus, v_sPaymentReference)
        ElseIf v_sType = "SWITCH" Then
            oTransaction.UpdateSwitchpadStatusbyIDArray(v_sID, v_sStatus, v_sPaymentReference)
        ElseIf v_sType = "TRANSFER" Then
            oTransaction.UpdateTransferPadStatusbyIDArray(v_sID, v_sStatus, v_sPaymentReference)
        End If
    End Sub

    Public Function EPF_LoadTransaction(userId As String) As dsTransaction.EPF_LoadTransactionDataTable Implements ITransactionService.EPF_LoadTransaction
        Dim TableAdapter As New dsTransactionTableAdapters.EPF_LoadTransactionTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' userId is the only value sent to the query, so the rows returned depend solely on it.
        Return TableAdapter.GetData(userId)
    End Function

    Public Function GetUnitPricesTrnbyFundValuedate(ByVal v_sFund As String, ByVal v_dtValueDate As Date) As dsTransaction.UnitPricesTrnDataTable Implements ITransactionService.GetUnitPricesTrnbyFundValuedate
        Dim TableAdapter As New dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByFundnValDate(v_sFund, v_dtValueDate)
    End Function
    Public Function GetFundPriceView(ByVal v_dtValueDate As Date, ByVal v_dtLastValDate As Date, ByVal v_sFund As String) As dsTransaction.sp_GetFundPriceDataTable Implements ITransactionService.GetFundPriceView
        Dim TableAdapter As New dsTransactionTableAdapters.sp_GetFundPriceTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The two dates come first, value date then last value date, and the fund code last. This
        ' matches the signature order.
        Return TableAdapter.GetFundPriceView(v_dtValueDate, v_dtLastValDate, v_sFund)
    End Function
    Public Function GetUnitPricesbyFundValueDtRange(ByVal v_sFund As String, ByVal v_dtStart As Date, ByVal v_dtEnd As Date) As dsTransaction.UnitPricesTrnDataTable Implements ITransactionService.GetUnitPricesbyFundValueDtRange
        Dim TableAdapter As New dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByFundValueDaterange(v_sFund, v_dtStart, v_dtEnd)
    End Function

    Public Sub UpdateUnitPrices(ByVal v_DT As dsTransaction.UnitPricesTrnDataTable) Implements ITransactionService.UpdateUnitPrices
        Dim TableAdapter As New dsTransactionTableAdapters.UnitPricesTrnTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub
    Public Function PriceUpload(sFileLoc As String, sType As String, dtManual As System.Data.DataTable) As String Implements ITransactionService.PriceUpload
        Dim oTransaction As New ClassTransaction
        ' The fourth argument is fixed to an empty string, so WCF callers cannot set it. The
        ' string that ClassTransaction.PriceUpload returns comes back unchanged.
        Return oTransaction.PriceUpload(sFileLoc, sType, dtManual, "")
    End Function

    Public Function GetIncomeDistMethod(ByVal v_sAccount As String, ByVal v_sFund As String) As dsTransaction.IncomeDistMethodSdfDataTable Implements ITransactionService.GetIncomeDistMethod
        Dim TableAdapter As New dsTransactionTableAdapters.IncomeDistMethodSdfTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByAccountFund(v_sAccount, v_sFund)
    End Function

    Public Function GetIncomeDistEventbyID(ByVal v_sEventID As String) As dsTransaction.IncomeDistributionEventDataTable Implements ITransactionService.GetIncomeDistEventbyID
        Dim TableAdapter As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByEventID(v_sEventID)
    End Function
    Public Function GetIncomeDistEventbyExDate(ByVal v_dtExDate As Date) As dsTransaction.IncomeDistributionEventDataTable Implements ITransactionService.GetIncomeDistEventbyExDate
        Dim TableAdapter As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        Return TableAdapter.GetDataByExDate(v_dtExDate)
    End Function
    Public Sub GetIncomeDistUnitbyFund(ByVal v_sFund As String, ByVal v_dtExDate As Date, ByVal v_sDistMethod As String, ByVal v_dDistPerUnit As Double, ByRef r_DistUnit As Double, ByRef r_DistWTHUnit As Double) Implements ITransactionService.GetIncomeDistUnitbyFund
        Dim o As New ClassIncomeDistribution
        ' r_DistUnit and r_DistWTHUnit are ByRef and are filled by
        ' ClassIncomeDistribution.GetDistUnitByFund. Over WCF they return to the client as ref
        ' parameters, so results are read from them rather than from a return value.
        o.GetDistUnitByFund(v_sFund, v_dtExDate, v_sDistMethod, v_dDistPerUnit, r_DistUnit, r_DistWTHUnit)
    End Sub

    Public Sub UpdateIncomeDisMethod(ByVal v_DT As dsTransaction.IncomeDistMethodSdfDataTable) Implements ITransactionService.UpdateIncomeDisMethod
        Dim TableAdapter As New dsTransactionTableAdapters.IncomeDistMethodSdfTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub

    Public Sub UpdateIncomeDistEvent(ByVal v_DT As dsTransaction.IncomeDistributionEventDataTable) Implements ITransactionService.UpdateIncomeDistEvent
        Dim TableAdapter As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        TableAdapter.Update(v_DT)
    End Sub

    Public Sub ResetIncomeDistribution(ByVal v_sEventID As String, ByVal v_sFund As String, ByVal v_dtExDate As Date, ByRef r_sMsg As String) Implements ITransactionService.ResetIncomeDistribution
        Dim TableAdapter As New dsTransactionTableAdapters.spResetIncomeDistributionTableAdapter
        TableAdapter.Connection = FendarenCommon.GetConnection
        ' The last argument is the name of the WCF caller's primary identity, read from
        ' ServiceSecurityContext.Current at the moment of the call.
        TableAdapter.ResetIncomeDistribution(v_sEventID, v_sFund, v_dtExDate, ServiceSecurityContext.Current.PrimaryIdentity.Name)
        ' r_sMsg accumulates across calls. With event IDs E1 then E2 and an initially empty
        ' string, the first call gives "E1 - Reversed and Status Reset to N!", and the second
        ' appends ";E2 - Reversed and Status Reset to N!". This text is added before the
        ' reinvestment step runs.
        If r_sMsg = "" Then
            r_sMsg = v_sEventID & " - Reversed and Status Reset to N!"
        Else
            r_sMsg = r_sMsg & ";" & v_sEventID & " - Reversed and Status Reset to N!"
        End If
        'If True then reverse the OP upload 
        Dim TableAdap As New dsTransactionTableAdapters.IncomeDistributionEventTableAdapter
        TableAdap.Connection = FendarenCommon.GetConnection
        Dim DT As New dsTransaction.IncomeDistributionEventDataTable
        Dim oTrans As New ClassTransaction
        ' An empty setting value becomes "False". CBool accepts True or False text in any letter
        ' case, or numeric text. Any other stored value makes CBool throw InvalidCastException
        ' before the integration step.
        Dim sSettingValue As String = FendarenUtility.GetSetting(g_CompanyID, "AutoOPReInvIntegration")
        If sSettingValue = "" Then
            sSettingValue = "False"
        End If
        ' The event row is read after the reset, so Status reflects what ResetIncomeDistribution
        ' left in the table.
        DT = TableAdap.GetDataByEventID(v_sEventID)
        ' VB's And evaluates both sides, so DT(0) is read even when the setting is False, and the
        ' event row must exist. OPCrCnIntegration runs only when the setting is true and the
        ' status is N. It shares r_sMsg, so its messages join the reset text.
        If CBool(sSettingValue) And DT(0).Status = "N" Then
            oTrans.OPCrCnIntegration(DT(0).ReInvestDate, r_sMsg, DT(0).qFundCode, True)
        End If

    End Sub

    Public Function ReverseUnitTrn(v_sTrnID As String, v_dtRevDate As Date, ByRef ErrMsg As String) As Boolean Implements ITransactionService.ReverseUnitTrn
        Dim otransactio As New ClassTransaction
        ' This returns the same Boolean ClassTransaction gives. ErrMsg is passed ByRef straight
        ' through, so the caller receives whatever message was set, including on a False result.
        If otransactio.ReverseUnitTrn(v_sTrnID, v_dtRevDate, ErrMsg) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function EditUnitTrn(v_sDT As DataTable, ByRef ErrMsg As String) As Boolean Implements ITransactionService.EditUnitTrn
        Dim otransactio As New ClassTransaction
        ' The table is an untyped DataTable, so any column layout is checked only inside
        ' ClassTransaction.EditUnitTrn, not by WCF or this method.
        If otransactio.EditUnitTrn(v_sDT, ErrMsg) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function CancelUnitTrn(v_sDT As System.Data.DataTable, ByVal v_dtCancelDate As Date, ByRef ErrMsg As String) As Boolean Implements ITransactionService.CancelUnitTrn
        Dim otransactio As New ClassTransaction
        ' The cancellation date travels separately from the table. The Boolean result and ErrMsg
        ' come back exactly as ClassTransaction.CancelUnitTrn sets them.
        If otransactio.CancelUnitTrn(v_sDT, v_dtCancelDate, ErrMsg) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function GetTrnCodeSdfbyTrnCode(v_sTrnCode As String) As dsTransaction.TransactionCodeSdfDataTable Implements ITransactionService.GetTrnCodeSdfbyTrnCode
        Dim TblAdap As New dsTransactionTableAdapters.TransactionCodeSdfTableAdapter
        TblAdap.Connection = FendarenCommon.GetConnection
        Return TblAdap.GetDataByTrnCode(v_sTrnCode)
    End Function

    Public Sub UpdateTransactionCodeSdf(v_DT As dsTransaction.TransactionCodeSdfDataTable) Implements ITransactionService.UpdateTransactionCodeSdf
        Dim Adpt As New dsTransactionTableAdapters.TransactionCodeSdfTableAdapter
        Adpt.Connection = FendarenCommon.GetConnection
        ' Update follows the same RowState rules as the other Update methods. Only added, modified
        ' or deleted rows in v_DT reach TransactionCodeSdf.
        Adpt.Update(v_DT)
    End Sub
    Public Function ComplianceCheck(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_sTrnCode As String, ByVal v_dtValDate As Date, ByVal v_dAmount As Decimal) As dsTransaction.spComplianceCheckDataTable Implements ITransactionService.ComplianceCheck
        Dim TblAdap As New dsTransactionTableAdapters.spComplianceCheckTableAdapter
        TblAdap.Connection = FendarenCommon.GetConnection
        ' All six values, including the Decimal amount, pass unchanged. The result is whatever
        ' rows the spComplianceCheck adapter returns for them.
        Return TblAdap.GetData(v_sFundCode, v_sAccountCode, v_sAgentCode, v_sTrnCode, v_dtValDate, v_dAmount)
    End Function
    Public Function GetApprovalScreenView(ByVal v_sFundCode As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_sStartDate As Date, ByVal v_sEndDate As Date, ByVal v_sStatus As String, ByVal v_sBreachFlag As Boolean) As dsTransaction.sp_GetApprovalScreenViewDataTable Implements ITransactionService.GetApprovalScreenView
        Dim TblAdap As New dsTransactionTableAdapters.sp_GetApprovalScreenViewTableAdapter
        TblAdap.Connection = FendarenCommon.GetConnection
        ' The Boolean flag is sent to the adapter as the integer 1 for True or 0 for False. The
        ' other six arguments go in signature order in both branches.
        If v_sBreachFlag Then
            Return TblAdap.GetData(v_sFundCode, v_sAccount, v_sAgent, v_sStartDate, v_sEndDate, v_sStatus, 1)

        Else
            Return TblAdap.GetData(v_sFundCode, v_sAccount, v_sAgent, v_sStartDate, v_sEndDate, v_sStatus, 0)
        End If
    End Function

    Public Sub TransactionApproval(ByRef v_sDT As System.Data.DataTable) Implements ITransactionService.TransactionApproval
        Dim otransactio As New ClassTransaction
        ' v_sDT is ByRef, so changes ClassTransaction makes to the table, or a replacement table,
        ' return to the WCF client as a ref parameter. TransactionRejection below has the same
        ' shape.
        otransactio.TransactionApproval(v_sDT)
    End Sub
    Public Sub TransactionRejection(ByRef v_sDT As System.Data.DataTable) Implements ITransactionService.TransactionRejection
        Dim otransactio As New ClassTransaction
        otransactio.TransactionRejection(v_sDT)
    End Sub
    Public Function GetDistUnitByFundAccDetails(ByVal v_sFundCode As String, ByVal v_dtDate As Date, ByVal v_sDistMethod As String) As dsTransaction.spIncomeDistAccUnitsDetailsDataTable Implements ITransactionService.GetDistUnitByFundAccDetails
        Dim TblAdap As New dsTransactionTableAdapters.spIncomeDistAccUnitsDetailsTableAdapter
        TblAdap.Connection = FendarenCommon.GetConnection
        ' The caller supplies only one date. The start of the range is whatever
        ' FendarenUtility.GetLastMthCloseDate returns for v_dtDate, and v_dtDate itself is passed
        ' as the second, end date.
        Dim v_dtDate1 As Date = FendarenUtility.GetLastMthCloseDate(v_dtDate)
        Return TblAdap.GetData(v_dtDate1, v_dtDate, v_sFundCode, v_sDistMethod)
    End Function

    Public Sub CancelIncomeDistEvent(ByVal v_sEventID As String, ByRef r_sMsg As String) Implements ITransactionService.CancelIncomeDistEvent
        Dim oIncomeDist As New ClassIncomeDistribution
        ' r_sMsg is ByRef and is filled by ClassIncomeDistribution.CancelIncomeDistEvent. It
        ' returns to the caller as a ref parameter.
        oIncomeDist.CancelIncomeDistEvent(v_sEventID, r_sMsg)
    End Sub

    Public Function SaveUnitOrder(ByVal v_DT As DataTable, ByRef r_sErrMsg As String) As Boolean Implements ITransactionService.SaveUnitOrder
        Dim oFundOrder As New ClassTransaction
        ' The Boolean result and r_sErrMsg come straight from ClassTransaction.SaveUnitOrder, with
        ' nothing checked or added here.
        Return oFundOrder.SaveUnitOrder(v_DT, r_sErrMsg)
    End Function
    Public Function ReUnitisationProcess(v_sFundCode As String, v_dtAccDate As Date, ByRef r_sMsg As String, ByRef r_sErrmsg As String) As Boolean Implements ITransactionService.ReUnitisationProcess
        Dim otransactio As New ClassTransaction
        ' Two separate ByRef strings come back: r_sMsg and r_sErrmsg. Clients read both alongside
        ' the Boolean result.
        Return otransactio.ReUnitisationProcess(v_sFundCode, v_dtAccDate, r_sMsg, r_sErrmsg)
    End Function

    Public Function UploadCRCNToOP(ByVal v_DT As System.Data.DataTable, ByRef v_sMsg As String) As Boolean Implements ITransactionService.UploadCRCNToOP
        Dim oTrans As New ClassTransaction
        ' The third argument is fixed to False. ResetIncomeDistribution, by contrast, calls
        ' OPCrCnIntegration directly with True.
        Return oTrans.UploadCRCNToOP(v_DT, v_sMsg, False)
    End Function
    Sub GenPerfFeeEqualisation(ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, _
                                           ByVal v_sFundCode As String, ByVal v_sMasterID As String, _
                                           ByVal v_dOvrFundHWM As Double, ByVal v_dOvrGrossPerfFeePrice As Double, _
                                           ByVal v_dNAVPrice As Double) Implements ITransactionService.GenPerfFeeEqualisation
        Dim oPerfEqual As New ClassTransaction
        ' A Sub with no access modifier in a class is Public, so this is callable like the others.
        ' The last two arguments are fixed to 0 and an empty string, so WCF callers cannot set
        ' them.
        oPerfEqual.GenPerfFeeEqualisation(v_dtValDate, v_dtAccDate, v_sFundCode, v_sMasterID, v_dOvrFundHWM, v_dOvrGrossPerfFeePrice, v_dNAVPrice, 0, "")
    End Sub
    Public Function GetPerfFeeEqualisationData(ByVal v_dtValDate As Date, ByVal v_sFundCode As String) As dsTransaction.pvPerfFeeEqualisationTrnDataTable Implements ITransactionService.GetPerfFeeEqualisationData
        Dim TblAdap As New dsTransactionTableAdapters.pvPerfFeeEqualisationTrnTableAdapter
        TblAdap.Connection = FendarenCommon.GetConnection
        Return TblAdap.GetData(v_dtValDate, v_sFundCode)
    End Function

    Sub SaveNProcessPerfFeeEqual(ByVal v_DT As DataTable, ByVal v_dtValDate As Date, ByVal v_dtAccDate As Date, _
                                  ByVal v_sFundCode As String, ByVal v_sMasterID As String) Implements ITransactionService.SaveNProcessPerfFeeEqual
        Dim oPerfEqual As New ClassTransaction
        ' Saving and processing happen in one ClassTransaction call. Nothing is returned, so
        ' failures reach the client only as exceptions.
        oPerfEqual.SaveNProcessPerfFeeEqualisation(v_DT, v_dtValDate, v_dtAccDate, v_sFundCode, v_sMasterID)
    End Sub

    Sub CancelPerfFeeEqualTrn(ByVal v_DT As DataTable) Implements ITransactionService.CancelPerfFeeEqualTrn
        Dim oPerfEqual As New ClassTransaction
        ' The DataTable is passed by value and nothing is returned. Changes ClassTransaction makes
        ' to it do not travel back to the client, unlike TransactionApproval.
        oPerfEqual.CancelPerfFeeEqualTrn(v_DT)
    End Sub
    Sub RevPerfFeeEqualUploadedTrn(ByVal v_DT As DataTable, v_dtRevDate As Date) Implements ITransactionService.RevPerfFeeEqualUploadedTrn
        Dim oPerfEqual As New ClassTransaction
        ' The reversal date is supplied by the caller alongside the table.
        ' RevPerfFeeEqualUploadedTrn receives both unchanged.
        oPerfEqual.RevPerfFeeEqualUploadedTrn(v_DT, v_dtRevDate)
    End Sub
End Class
