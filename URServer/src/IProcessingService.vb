' Declares the WCF contract for batch processing: price import, income distribution, reversals,
' fund and agent account recalculation, unit orders, start and end of day scripts, month-end runs,
' fund switches, unit transfers and transaction cost rolling. Several operations return messages
' through ByRef String parameters. WCF carries these back in the reply, so callers read them after
' the call completes. ServiceFault is declared on every operation, and ExceptionShielding applies
' to unhandled errors.
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

<ServiceContract>
<Microsoft.Practices.EnterpriseLibrary.ExceptionHandling.WCF.ExceptionShielding>
Public Interface IProcessingService

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub ImportUnitPrices(ByVal v_dtStartDate As Date, ByRef r_sMsg As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub GenerateIncomeDistribution(ByVal v_sEventID As String, ByRef r_sMsg As String, ByVal v_sScr As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub ReverseUnitTrn(ByVal v_sTrnID As String, ByVal v_dtRevDate As Date)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub AccountByFundProcess(ByVal v_dtValDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_iRollCost As Integer)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub AgentAccountProcess(ByVal v_dtValDate As Date, ByVal v_sAgent As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub UnitOrderProcessing(ByVal v_dtValueDate As Date, ByVal v_sFundCode As String, ByRef r_sWarningMsg As String)

    ''' <summary>
    ''' Five Boolean flags choose which agent parts to include. Each flag is a separate required
    ''' argument, and the message comes back through r_sMsg.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub MonthEndRecalc(ByVal v_dtStartDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByRef r_sMsg As String, ByVal v_bAgentAcc As Boolean, ByVal v_bAgentOvr As Boolean, ByVal v_bAgentAUM As Boolean, ByVal v_bAgentTrailer As Boolean, ByVal v_bAgentPmt As Boolean)


    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub SODEODProcess(ByVal v_sRootID As String, ByVal v_sScriptID As String, ByVal v_bMonthEndFlag As Boolean, ByRef r_sWarningMsg As String)

    ''' <summary>
    ''' Reports the outcome as a Boolean and sends error text back through its ByRef parameter.
    ''' UnitTransferProcess follows the same pattern.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function FundSwitchProcess(ByRef v_sErrMsg As String) As Boolean

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function UnitTransferProcess(ByRef r_sErrMsg As String) As Boolean

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Function GetAccountByFundProcess(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date) As dsAccount.sp_AccountbyFundProcessDataTable

    ''' <summary>
    ''' Takes a root script and a sequence number along with the period's close date and last close
    ''' date. Warnings come back through r_sWarningMsg.
    ''' </summary>
    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub MonthEndExecution(ByVal v_sRootScript As String, ByVal v_iSeq As Integer, ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByRef r_sWarningMsg As String)

    <OperationContract>
    <FaultContract(GetType(ServiceFault))>
    Sub RollTransactionCost(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String _
                                                , ByVal v_dtDate As Date)

End Interface
