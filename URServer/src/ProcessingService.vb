Imports System.Transactions
Imports System.Data.SqlClient
Imports System.Transactions.TransactionScopeOption
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports URServer.FendarenCommon
Imports URServer.dsCommonSdfTableAdapters
Imports URServer.dsAccountTableAdapters
Public Class ProcessingService
    Implements IProcessingService
    ''' <summary>
    ''' Thin service entry point that hands the start date to
    ''' ClassTransaction.ImportUnitPriceInternal. Because r_sMsg is ByRef, whatever message that
    ''' call writes flows back to the service caller.
    ''' </summary>
    Public Sub ImportUnitPrices(ByVal v_dtStartDate As Date, ByRef r_sMsg As String) Implements IProcessingService.ImportUnitPrices
        Dim classTrn As New ClassTransaction
        Dim utility As New FendarenUtility
        classTrn.ImportUnitPriceInternal(v_dtStartDate, r_sMsg)
    End Sub

    ''' <summary>
    ''' Forwards the event ID and v_sScr unchanged to
    ''' ClassIncomeDistribution.GenIncomeDistributionProcess. Any result text comes back only
    ''' through the ByRef r_sMsg.
    ''' </summary>
    Public Sub GenerateIncomeDistribution(ByVal v_sEventID As String, ByRef r_sMsg As String, ByVal v_sScr As String) Implements IProcessingService.GenerateIncomeDistribution
        Dim class_income_distribution As New ClassIncomeDistribution
        class_income_distribution.GenIncomeDistributionProcess(v_sEventID, r_sMsg, v_sScr)
    End Sub

    ''' <summary>
    ''' Reverses transaction v_sTrnID as of v_dtRevDate. The third argument to
    ''' ClassTransaction.ReverseUnitTrn is always an empty string, so callers of this service cannot
    ''' supply it.
    ''' </summary>
    Public Sub ReverseUnitTrn(ByVal v_sTrnID As String, ByVal v_dtRevDate As Date) Implements IProcessingService.ReverseUnitTrn
        Dim classTrn As New ClassTransaction
        Dim utility As New FendarenUtility
        classTrn.ReverseUnitTrn(v_sTrnID, v_dtRevDate, "")
    End Sub

    ''' <summary>
    ''' Runs account-by-fund processing for the caller's fund, account and agent. The fixed "%%"
    ''' fills the one filter the caller cannot set, and v_iRollCost is forwarded unchanged.
    ''' </summary>
    Public Sub AccountByFundProcess(ByVal v_dtValDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByVal v_iRollCost As Integer) Implements IProcessingService.AccountByFundProcess
        Dim classProcessing As New ClassProcessing
        classProcessing.AccountbyFundProcessing(v_dtValDate, v_sFund, v_sAccount, v_sAgent, "%%", v_iRollCost)
    End Sub

    ''' <summary>
    ''' Regenerates agent account history for one agent on one date. Fund and account are both fixed
    ''' to "%%", and all five boolean switches are True. MonthEndRecalc below, by contrast, lets the
    ''' caller choose the filters and switches.
    ''' </summary>
    Public Sub AgentAccountProcess(ByVal v_dtValDate As Date, ByVal v_sAgent As String) Implements IProcessingService.AgentAccountProcess
        Dim classAgent As New ClassAgent
        classAgent.GenerateAgentAccountHst(v_dtValDate, v_sAgent, "%%", "%%", True, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Pass-through to ClassProcessing. Warning text produced by the processing comes back through
    ''' the ByRef r_sWarningMsg.
    ''' </summary>
    Public Sub UnitOrderProcessing(ByVal v_dtValDate As Date, ByVal v_sFundCode As String, ByRef r_sWarningMsg As String) Implements IProcessingService.UnitOrderProcessing
        Dim classProcessing As New ClassProcessing
        classProcessing.UnitOrderProcessing(v_dtValDate, v_sFundCode, r_sWarningMsg)
    End Sub

    Public Sub MonthEndRecalc(ByVal v_dtStartDate As Date, ByVal v_sFund As String, ByVal v_sAccount As String, ByVal v_sAgent As String, ByRef r_sMsg As String, ByVal v_bAgentAcc As Boolean, ByVal v_bAgentOvr As Boolean, ByVal v_bAgentAUM As Boolean, ByVal v_bAgentTrailer As Boolean, ByVal v_bAgentPmt As Boolean) Implements IProcessingService.MonthEndRecalc
        Dim classProcessing As New ClassProcessing
        Dim classAgent As New ClassAgent

        Dim adapter = New ClosingDateHstTableAdapter
        adapter.Connection = FendarenCommon.GetConnection
        Dim ClosingDT = New dsCommonSdf.ClosingDateHstDataTable
        ' The empty table created above is replaced by the adapter's result. Which closing dates
        ' are returned depends on GetDataByDate and v_dtStartDate.
        ClosingDT = adapter.GetDataByDate(v_dtStartDate)
        ' Each closing-date row triggers one GenerateAgentAccountHst call with the caller's
        ' filters and switches. The work therefore grows with the number of closing dates, and an
        ' empty table means nothing is regenerated.
        For Each closeRow In ClosingDT
            classAgent.GenerateAgentAccountHst(closeRow.ClosingDate, v_sAgent, v_sFund, v_sAccount, v_bAgentAcc, v_bAgentOvr, v_bAgentAUM, v_bAgentTrailer, v_bAgentPmt)
        Next
    End Sub

    Public Sub SODEODProcess(ByVal v_sRootID As String, ByVal v_sScriptID As String, ByVal v_bMonthEndFlag As Boolean, ByRef r_sWarningMsg As String) Implements IProcessingService.SODEODProcess
        Dim utility As New FendarenUtility
        Dim classProcessing As New ClassProcessing

        ' Lock gate. An "SOD" root runs only while g_bEODLock() is True, and any other root runs
        ' only while it is False. In the other case the method returns silently and leaves
        ' r_sWarningMsg untouched.
        If v_sRootID = "SOD" Then
            If g_bEODLock() = False Then Exit Sub
        ElseIf g_bEODLock() = True Then
            Exit Sub
        End If
        Dim adapter = New ProcessSequenceSdfTableAdapter
        adapter.Connection = FendarenCommon.GetConnection
        Dim processDataTable = New dsCommonSdf.ProcessSequenceSdfDataTable
        ' A current sequence of zero is treated as an error and aborts before the script lookup.
        If g_iSequence() = 0 Then
            Throw New Exception("Sequence jump queue")
        End If
        processDataTable = adapter.GetDataByScriptID(v_sScriptID)

        If processDataTable.Rows.Count > 0 Then
            ' The warning is cleared before the sequence check. A script that is skipped for being
            ' behind the current sequence therefore returns an empty warning.
            r_sWarningMsg = ""
            ' Only the first row for the script ID is considered, and it runs only when its
            ' Sequence is at least g_iSequence(). Example: Sequence 5 against current 3 executes,
            ' while Sequence 2 against current 3 is silently skipped.
            If processDataTable(0).Sequence >= g_iSequence() Then
                classProcessing.SODEODExecution(processDataTable(0).qScriptID, v_bMonthEndFlag, r_sWarningMsg)
            End If
        Else
            ' A script ID with no rows is an error, not a silent no-op.
            Throw New Exception("Unable to find details for Script ID: " & v_sScriptID & ".")
        End If

    End Sub

    ''' <summary>
    ''' Returns exactly the Boolean that SwitchPadProcessing reports. v_sErrMsg is ByRef, so its
    ''' error text reaches the caller. Nothing and "%%" are fixed as the second and third arguments.
    ''' </summary>
    Public Function FundSwitchProcess(ByRef v_sErrMsg As String) As Boolean Implements IProcessingService.FundSwitchProcess
        Dim classProcessing As New ClassProcessing
        If classProcessing.SwitchPadProcessing(v_sErrMsg, Nothing, "%%") = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same pattern as FundSwitchProcess. The Boolean comes from UnitTransferProcessing, and its
    ''' error text returns through the ByRef r_sErrMsg.
    ''' </summary>
    Public Function UnitTransferProcess(ByRef r_sErrMsg As String) As Boolean Implements IProcessingService.UnitTransferProcess
        Dim classProcessing As New ClassProcessing
        If classProcessing.UnitTransferProcessing(r_sErrMsg, Nothing, "%%") = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Pure pass-through. Script, sequence and both closing dates go unchanged to
    ''' ClassProcessing.MonthEndExecution, and warnings return through r_sWarningMsg.
    ''' </summary>
    Public Sub MonthEndExecution(ByVal v_sRootScript As String, ByVal v_iSeq As Integer, ByVal v_dtCloseDate As Date, ByVal v_dtLastCloseDate As Date, ByRef r_sWarningMsg As String) Implements IProcessingService.MonthEndExecution
        Dim classProcessing As New ClassProcessing
        classProcessing.MonthEndExecution(v_sRootScript, v_iSeq, v_dtCloseDate, v_dtLastCloseDate, r_sWarningMsg)
    End Sub

    Public Sub RollTransactionCost(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date) Implements IProcessingService.RollTransactionCost
        Dim classProcessing As New ClassProcessing
        classProcessing.RollTransactionCost(v_sFundCode, v_sAccountCode, v_sAgentCode, v_dtDate)
    End Sub

    ''' <summary>
    ''' Reads account-by-fund data on the shared connection from FendarenCommon.GetConnection. The
    ''' filled table is returned to the client as-is, without further filtering.
    ''' </summary>
    Public Function GetAccountByFundProcess(ByVal v_sFundCode As String, ByVal v_sAccountCode As String, ByVal v_sAgentCode As String, ByVal v_dtDate As Date) As dsAccount.sp_AccountbyFundProcessDataTable Implements IProcessingService.GetAccountByFundProcess
        Dim adapter = New sp_AccountbyFundProcessTableAdapter
        adapter.Connection = FendarenCommon.GetConnection
        Dim AcctDT As dsAccount.sp_AccountbyFundProcessDataTable = adapter.GetAccountByFundData(v_dtDate, v_sFundCode, v_sAccountCode, v_sAgentCode)

        Return AcctDT
    End Function
End Class
