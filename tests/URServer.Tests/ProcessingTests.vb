''' <summary>Income distribution, equalisation, batch posting, holdings and cost roll, SOD/EOD and month-end steps.</summary>
<Collection("Server")>
Public Class ProcessingTests

    Private Shared Function Sql(text As String, ParamArray values As Object()) As Object
        ' Values are bound in order as @p0, @p1, …; each call opens and disposes its own
        ' connection.
        Return Scalar(FendarenCommon.GetConnection(), text, values)
    End Function

    ''' <summary>As Sql, on the OnePortfolio database.</summary>
    Private Shared Function OnePort(text As String, ParamArray values As Object()) As Object
        Return Scalar(FendarenCommon.GetConnectionOnePort(), text, values)
    End Function

    Private Shared Function Scalar(connection As SqlConnection, text As String, values As Object()) As Object
        ' Using takes over the passed connection and disposes it. AddWithValue infers each type
        ' from the value, and the result is the first column of the first row, or Nothing.
        Using cn = connection, cmd As New SqlCommand(text, cn)
            cn.Open()
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A holding lot: one UnitTrn row of a fund, account and agent.</summary>
    Private Shared Sub Trn(id As String, fund As String, acc As String, accDate As Date, units As Decimal, Optional cost As Decimal = 0, Optional code As String = "UP", Optional rollCost As Boolean = False)
        ' AccDate doubles as ValueDate (@p3 is used twice). The agent is fixed to PRCG and
        ' qMasterID starts empty, so FifoLots sets it afterwards.
        Sql("INSERT INTO UnitTrn (qTranID, qFundCode, qAccountCode, qAgentCode, AccDate, ValueDate, qTrnCode, TranUnits, TransCost, RollCost, qMasterID) VALUES (@p0, @p1, @p2, 'PRCG', @p3, @p3, @p4, @p5, @p6, @p7, '')",
            id, fund, acc, accDate, code, units, cost, rollCost)
    End Sub

    ''' <summary>The untyped table the DataTable parameters take over WCF.</summary>
    Private Shared Function Plain(rows As DataTable) As DataTable
        Dim t As New DataTable("PerfFee")
        ' Merge copies the typed table's columns and rows into the plain table named PerfFee.
        t.Merge(rows)
        Return t
    End Function

    ''' <summary>A FIFO fund (prefix & "1") with two 100-unit lots of account prefix & "A1", priced 2.00 on 10 Dec 2026.</summary>
    Private Shared Sub FifoLots(prefix As String)
        Sql("INSERT INTO FundSdf (qFundCode, qCompanyID, UnitRounding, RedeemMethod) VALUES (@p0, 'UR01', 2, 1)", prefix & "1")
        Sql("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, BuyPrice, RedeemPrice, ValuePrice) VALUES (@p0, @p1, 2, 2, 2)", prefix & "1", #12/10/2026#)
        For Each lot In {"1", "2"}
            ' Lot 1 gets "20261201~PRR-1" and lot 2 "20261202~PRR-2", so the master IDs order lot
            ' 1 before lot 2; each lot gets a matching 100-unit holding row.
            Dim master = "2026120" & lot & "~" & prefix & "-" & lot
            Trn(prefix & "-" & lot, prefix & "1", prefix & "A1", #12/1/2026#, 100, 100)
            Sql("UPDATE UnitTrn SET qMasterID = @p0 WHERE qTranID = @p1", master, prefix & "-" & lot)
            Sql("INSERT INTO AccountByFundHst (qFundCode, qAccountCode, qAgentCode, qMasterID, Units, Cost, Value) VALUES (@p0, @p1, 'PRCG', @p2, 100, 100, 100)", prefix & "1", prefix & "A1", master)
        Next
    End Sub

    Private Shared Function Transactions() As ITransactionService
        Return Service(Of ITransactionService)("TransactionService")
    End Function

    Private Shared Function Processing() As IProcessingService
        Return Service(Of IProcessingService)("ProcessingService")
    End Function

    <Fact>
    Public Sub DistributionSetupAndUnitsHeldAtTheExDate()
        ' PRDA1 holds 100 units and PRDA2 holds 50 before the 31 Jan ex-date; PRDA2's -20 on 10
        ' Feb comes after it.
        Trn("PRD-1", "PRD1", "PRDA1", #1/5/2026#, 100)
        Trn("PRD-2", "PRD1", "PRDA2", #1/6/2026#, 50)
        Trn("PRD-3", "PRD1", "PRDA2", #2/10/2026#, -20)
        Sql("INSERT INTO IncomeDistributionEvent (qEventID, qFundCode, ExDate, EntitlementDate, Status) VALUES ('PRDE1', 'PRD1', @p0, @p0, 'N')", #1/31/2026#)
        Dim client = Transactions()
        Dim methods As New dsTransaction.IncomeDistMethodSdfDataTable
        Dim method = methods.NewRow()
        method("qAccountCode") = "PRDA1" : method("qFundCode") = "PRD1" : method("DistMethod") = "R"
        methods.Rows.Add(method)
        client.UpdateIncomeDisMethod(methods)
        Assert.Equal("R", client.GetIncomeDistMethod("PRDA1", "PRD1")(0)("DistMethod"))
        Dim events = client.GetIncomeDistEventbyID("PRDE1")
        events(0)("DistributionPerUnit") = 0.05
        client.UpdateIncomeDistEvent(events)
        Assert.Equal(0.05, client.GetIncomeDistEventbyExDate(#1/31/2026#).Single(Function(r) r.qEventID = "PRDE1")("DistributionPerUnit"))
        ' Units held at the ex-date count; the later redemption does not.
        Dim units As Double, wthUnits As Double
        ' "%" counts every account: 100 + 50 = 150. "R" counts only accounts whose method is R,
        ' which is PRDA1's 100.
        client.GetIncomeDistUnitbyFund("PRD1", #1/31/2026#, "%", 0.05, units, wthUnits)
        Assert.Equal(150.0, units)
        Assert.Equal(0.0, wthUnits)
        client.GetIncomeDistUnitbyFund("PRD1", #1/31/2026#, "R", 0.05, units, wthUnits)
        Assert.Equal(100.0, units)
        Assert.Equal(2, client.GetDistUnitByFundAccDetails("PRD1", #1/31/2026#, "%").Count)
    End Sub

    <Fact>
    Public Sub GenerateReinvestCancelAndReset()
        Trn("PRG-1", "PRG1", "PRGA1", #1/5/2026#, 100)
        Sql("INSERT INTO FundSdf (qFundCode, AltFundCode, qCompanyID) VALUES ('PRG1', 'OPPRG1', 'UR01')")
        Sql("INSERT INTO IncomeDistributionEvent (qEventID, qFundCode, ExDate, EntitlementDate, ReInvestDate, DistributionPerUnit, NewUnitPrice, Status) VALUES ('PRGE1', 'PRG1', @p0, @p0, @p1, 0.1, 0.5, 'N'), ('PRGE2', 'PRG1', @p0, @p0, @p1, 0.1, 0.5, 'N')", #1/31/2026#, #2/2/2026#)
        OnePort("INSERT INTO aaAAAFundSdf (qFundCode) VALUES ('OPPRG1')")
        ' With this setting on, reinvestment is also written to the OnePort database; Finally
        ' turns it off again so other tests do not write there.
        Sql("UPDATE _Setting SET S_Value = 'True' WHERE S_Name = 'AutoOPReInvIntegration'")
        Try
            Dim msg As String = ""
            Processing().GenerateIncomeDistribution("PRGE1", msg, "INCDIST")
            Assert.Equal("PRGE1 - Distribution Generated", msg)
            msg = ""
            ' The event list is split on "|". The first PRGE1 reinvests and the second finds it
            ' already processed; the messages are joined with ";".
            Processing().GenerateIncomeDistribution("PRGE1|PRGE1", msg, "INCDIST")
            Assert.StartsWith("PRGE1 - Reinvested;", msg)
            Assert.EndsWith(";PRGE1 - already Processed!", msg)
            ' 100 units x 0.1 reinvested at 0.5 = 20 units, sent to OnePortfolio under the fund's alternative code.
            Assert.Equal(20D, CDec(Sql("SELECT SUM(TranUnits) FROM UnitTrn WHERE qEventID = 'PRGE1' AND qTrnCode = 'DR'")))
            Const reinvested = "SELECT UnitsReInvest FROM BoAAAUPricingInputTrn WHERE qFundCode = 'OPPRG1' AND qValDate = '2026-02-02'"
            Assert.Equal(20D, CDec(OnePort(reinvested)))
            Dim client = Transactions()
            msg = ""
            ' PRGE1 has moved past status N, so it is refused, while PRGE2 is still N and is
            ' cancelled.
            client.CancelIncomeDistEvent("PRGE2|PRGE1", msg)
            Assert.Equal("PRGE1 - Status must be N!;PRGE2 - Cancelled!", msg)
            ' The reset returns the event to N and removes every UnitTrn row it posted.
            client.ResetIncomeDistribution("PRGE1", "PRG1", #1/31/2026#, msg)
            Assert.Equal("N", client.GetIncomeDistEventbyID("PRGE1")(0).Status)
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM UnitTrn WHERE qEventID = 'PRGE1'")))
            ' The reset takes the reinvestment back out of OnePortfolio.
            Assert.Equal(0D, CDec(OnePort(reinvested)))
        Finally
            Sql("UPDATE _Setting SET S_Value = 'False' WHERE S_Name = 'AutoOPReInvIntegration'")
        End Try
    End Sub

    <Fact>
    Public Sub EqualisationGeneratedPostedReversedAndCancelled()
        ' PerfFeeRate 20 is read as 20%, as the worked figure below shows.
        Sql("INSERT INTO FundSdf (qFundCode, PerfFeeRate) VALUES ('PRP1', 20)")
        Sql("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, ValuePrice, HWM, GrossPerfFeePrice) VALUES ('PRP1', @p0, 1.1, 1.0, 1.2)", #3/31/2026#)
        Trn("PRP-1", "PRP1", "PRPA1", #3/2/2026#, 1000)
        Dim client = Transactions()
        client.GenPerfFeeEqualisation(#3/31/2026#, #3/31/2026#, "PRP1", "PRPM", 0, 0, 0)
        Dim rows = client.GetPerfFeeEqualisationData(#3/31/2026#, "PRP1")
        ' (gross 1.2 - HWM 1.0) x 20% = 0.04 a unit, 40.00 on 1,000 units.
        Assert.Equal(0.04, CDbl(rows(0)("PerfFeePayable")), 6)
        Assert.Equal(40D, CDec(rows(0)("PerfFeePayableAmt")))
        ' Setting 10 credit units on the row makes the save post a CH transaction of 10 units
        ' under the event's ID.
        rows(0)("EqualCreditAmt") = 12 : rows(0)("EqualCreditUnit") = 10
        client.SaveNProcessPerfFeeEqual(Plain(rows), #3/31/2026#, #3/31/2026#, "PRP1", "PRPM")
        Dim eventId = CStr(rows(0)("qEventID"))
        Assert.Equal(10D, CDec(Sql("SELECT TranUnits FROM UnitTrn WHERE qTranID = @p0 AND qTrnCode = 'CH'", eventId)))
        rows = client.GetPerfFeeEqualisationData(#3/31/2026#, "PRP1")
        Assert.Equal("T", rows(0)("UploadFlag"))
        ' The reversal dated 1 Apr adds rows whose IDs end in R; the original 10 units and the
        ' reversing -10 sum to 0.
        client.RevPerfFeeEqualUploadedTrn(Plain(rows), #4/1/2026#)
        Assert.Equal(0D, CDec(Sql("SELECT SUM(TranUnits) FROM UnitTrn WHERE qFundCode = 'PRP1' AND qTrnCode = 'CH' OR qTranID LIKE @p0", eventId & "%R")))
        rows = client.GetPerfFeeEqualisationData(#3/31/2026#, "PRP1")
        ' UploadFlag goes from T after posting, to F after the reversal, to C after the cancel.
        Assert.Equal("F", rows(0)("UploadFlag"))
        client.CancelPerfFeeEqualTrn(Plain(rows))
        Assert.Equal("C", client.GetPerfFeeEqualisationData(#3/31/2026#, "PRP1")(0)("UploadFlag"))
    End Sub

    <Fact>
    Public Sub FifoRedemptionSplitsItsChargeOverTheLotsItDraws()
        FifoLots("PRR")
        ' An approved redemption of 150 units at a 1% charge; the fund's lots hold 100 units each.
        Sql("INSERT INTO UnitOrder (qOrderID, TradeDate, ValueDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, OrderUnits, UPFrCharRate, Status) VALUES ('PRR-O', @p0, @p0, 'UR', 'PRR1', 'PRRA1', 'PRCG', -150, 0.01, 'A')", #12/10/2026#)
        Dim msg As String = ""
        Processing().UnitOrderProcessing(#12/10/2026#, "PRR1", msg)
        Assert.Equal("PRR-O - Processed!", msg)
        ' 150 units at 2.00 = -300.00 gross with a 3.00 charge: 100 and 50 units take 2.00 and 1.00 of it.
        Using cn = FendarenCommon.GetConnection(), da As New SqlDataAdapter("SELECT TranUnits, GrossProceed, UPFrCharAmt, NetProceed FROM UnitTrn WHERE qOrderID = 'PRR-O' ORDER BY TranUnits", cn)
            Dim t As New DataTable
            da.Fill(t)
            ' Rows are ordered by TranUnits, so -100 comes first. 100 × 2.00 = -200 gross, 1% = 2
            ' charge, and -198 net.
            Assert.Equal({-100D, -200D, 2D, -198D}, t.Rows(0).ItemArray.Select(Function(v) CDec(v)))
            Assert.Equal({-50D, -100D, 1D, -99D}, t.Rows(1).ItemArray.Select(Function(v) CDec(v)))
        End Using
    End Sub

    <Fact>
    Public Sub FifoSwitchPostsBothLegsAndSplitsItsFeeOverTheLots()
        FifoLots("PRW")
        Sql("INSERT INTO FundSdf (qFundCode, qCompanyID, UnitRounding) VALUES ('PRW2', 'UR01', 2)")
        Sql("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, BuyPrice) VALUES ('PRW2', @p0, 4)", #12/10/2026#)
        ' A 3.00 fee on 150 units out of PRW1; PRW2 is priced 4.00.
        Sql("INSERT INTO SwitchPadWrk (qSwitchID, qAccountCode, qAgentCode, qFundFrom, qFundTo, ValueDate, ValueDateTo, AccDate, AccDateTo, SettleDate, SettleDateTo, UnitFrom, UnitTo, ValueFrom, SwitchFee, UPFrCharRate, BaseCommRate, FullSwitch, status, statusTo, Remarks) VALUES ('PRW-W', 'PRWA1', 'PRCG', 'PRW1', 'PRW2', @p0, @p0, @p0, @p0, @p0, @p0, 150, 0, 0, 3, 0, 0, 0, 'A', 'A', '')", #12/10/2026#)
        ' A switch-out of more units than the lots hold, its switch-in not yet due.
        FifoLots("PRV")
        ' The value date to is 31 Dec 2027, so only the switch-out is due. It asks for 250 units
        ' while the two lots hold 200.
        Sql("INSERT INTO SwitchPadWrk (qSwitchID, qAccountCode, qAgentCode, qFundFrom, qFundTo, ValueDate, ValueDateTo, AccDate, AccDateTo, SettleDate, SettleDateTo, UnitFrom, UnitTo, ValueFrom, SwitchFee, UPFrCharRate, BaseCommRate, FullSwitch, status, statusTo, Remarks) VALUES ('PRV-W', 'PRVA1', 'PRCG', 'PRV1', 'PRW2', @p0, @p0, @p0, @p1, @p0, @p1, 250, 0, 0, 3, 0, 0, 0, 'A', 'A', '')", #12/10/2026#, #12/31/2027#)
        Dim msg As String = ""
        Assert.True(Processing().FundSwitchProcess(msg))
        Assert.Contains("PRW-W - Processed!", msg)
        Assert.Contains("PRV-W - Processed!", msg)
        ' The out leg still covers all 250 units: 250 × 2.00 = -500.
        Assert.Equal(-500D, CDec(Sql("SELECT SUM(GrossProceed) FROM UnitTrn WHERE qOrderID = 'PRV-W'")))
        ' 150 units at 2.00 buy 75 units at 4.00; the 3.00 fee follows the units drawn from each lot.
        Assert.Equal(75D, CDec(Sql("SELECT TranUnits FROM UnitTrn WHERE qOrderID = 'PRW-W' AND qTrnCode = 'SI'")))
        ' The fee follows the units: 3 × 100/150 = 2 and 3 × 50/150 = 1.
        Assert.Equal(2D, CDec(Sql("SELECT ServiceFee FROM UnitTrn WHERE qOrderID = 'PRW-W' AND TranUnits = -100")))
        Assert.Equal(1D, CDec(Sql("SELECT ServiceFee FROM UnitTrn WHERE qOrderID = 'PRW-W' AND TranUnits = -50")))
    End Sub

    <Fact>
    Public Sub EachTransferInARunTakesItsOwnFundPrice()
        Sql("INSERT INTO FundSdf (qFundCode, qCompanyID, UnitRounding) VALUES ('PRT1', 'UR01', 2), ('PRT2', 'UR01', 2)")
        ' PRT1 is priced 1 and PRT2 is priced 3. Each fund's transfer of 10 units should give 10
        ' and 30, not reuse the price of the transfer before it.
        Sql("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, ValuePrice) VALUES ('PRT1', @p0, 1), ('PRT2', @p0, 3)", #12/10/2026#)
        For Each t In {"PRT1", "PRT2"}
            Trn(t & "-1", t, "PRTA1", #12/1/2026#, 100)
            Sql("INSERT INTO TransferPad (qTranID, qFundCode, AccountFrom, AgentFrom, AccountTo, AgentTo, ValueDate, AccDate, Units, Value, TransferFee, FullTransfer, ExcludeCost, status, Remarks) VALUES (@p0, @p1, 'PRTA1', 'PRCG', 'PRTA2', 'PRCG', @p2, @p2, 10, 0, 0, 0, 0, 'A', '')", t & "-X", t, #12/10/2026#)
        Next
        Dim msg As String = ""
        Assert.True(Processing().UnitTransferProcess(msg))
        Assert.Equal(10D, CDec(Sql("SELECT GrossProceed FROM UnitTrn WHERE qOrderID = 'PRT1-X' AND qTrnCode = 'TI'")))
        Assert.Equal(30D, CDec(Sql("SELECT GrossProceed FROM UnitTrn WHERE qOrderID = 'PRT2-X' AND qTrnCode = 'TI'")))
    End Sub

    <Fact>
    Public Sub FifoTransferOpensALotAtItsOwnDateAndSplitsItsFee()
        FifoLots("PRX")
        Sql("INSERT INTO TransferPad (qTranID, qFundCode, AccountFrom, AgentFrom, AccountTo, AgentTo, ValueDate, AccDate, Units, Value, TransferFee, FullTransfer, ExcludeCost, status, Remarks) VALUES ('PRX-X', 'PRX1', 'PRXA1', 'PRCG', 'PRXA2', 'PRCG', @p0, @p0, 150, 0, 3, 0, 0, 'A', '')", #12/10/2026#)
        ' A transfer of more units than the lots hold still carries its whole fee.
        FifoLots("PRY")
        Sql("INSERT INTO TransferPad (qTranID, qFundCode, AccountFrom, AgentFrom, AccountTo, AgentTo, ValueDate, AccDate, Units, Value, TransferFee, FullTransfer, ExcludeCost, status, Remarks) VALUES ('PRY-X', 'PRY1', 'PRYA1', 'PRCG', 'PRYA2', 'PRCG', @p0, @p0, 250, 0, 3, 0, 0, 'A', '')", #12/10/2026#)
        Dim msg As String = ""
        Processing().UnitTransferProcess(msg)
        ' The incoming lot's master ID starts with the transfer's own date, 20261210, not the date
        ' of the lot it came from.
        Assert.StartsWith("20261210~", CStr(Sql("SELECT qMasterID FROM UnitTrn WHERE qOrderID = 'PRX-X' AND qTrnCode = 'TI'")))
        ' The 3.00 fee follows the units drawn from each lot: 100 and 50 of 150.
        Assert.Equal(2D, CDec(Sql("SELECT ServiceFee FROM UnitTrn WHERE qOrderID = 'PRX-X' AND TranUnits = -100")))
        Assert.Equal(1D, CDec(Sql("SELECT ServiceFee FROM UnitTrn WHERE qOrderID = 'PRX-X' AND TranUnits = -50")))
        ' Even when 250 units are asked for and the lots hold 200, the TO rows' fees must add up
        ' to the whole 3.00.
        Assert.Equal(3D, CDec(Sql("SELECT SUM(ServiceFee) FROM UnitTrn WHERE qOrderID = 'PRY-X' AND qTrnCode = 'TO'")))
    End Sub

    <Fact>
    Public Sub ReUnitisationReversesTheDayAndPostsItsOrdersAgain()
        Sql("INSERT INTO FundSdf (qFundCode, qCompanyID, UnitRounding) VALUES ('PRU1', 'UR01', 2)")
        ' Price 0.80 on 9 Dec; the 1,000-unit lot and the 400 order both fall on that day.
        Sql("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, BuyPrice, RedeemPrice, ValuePrice) VALUES ('PRU1', @p0, 0.8, 0.8, 0.8)", #12/9/2026#)
        Trn("PRU-1", "PRU1", "PRUA1", #12/9/2026#, 1000, 1000)
        Sql("INSERT INTO UnitOrder (qOrderID, TradeDate, ValueDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, GrossProceed, NetProceed, Status) VALUES ('PRU-O', @p0, @p0, 'UP', 'PRU1', 'PRUA1', 'PRCG', 400, 400, 'A')", #12/9/2026#)
        Dim msg As String = "", err As String = ""
        Assert.True(Transactions().ReUnitisationProcess("PRU1", #12/9/2026#, msg, err), err)
        ' The day's lot is reversed by a row whose ID is the lot ID plus R.
        Assert.Equal(-1000D, CDec(Sql("SELECT TranUnits FROM UnitTrn WHERE qTranID = 'PRU-1R'")))
        ' The order is posted again at the day's price: 400 / 0.80 = 500 units.
        Assert.Equal(500D, CDec(Sql("SELECT TranUnits FROM UnitTrn WHERE qOrderID = 'PRU-O'")))
    End Sub

    <Fact>
    Public Sub RollCostAveragesTheOutgoingUnitsAndHoldingsAreRebuilt()
        Sql("INSERT INTO FundSdf (qFundCode, qCompanyID, RedeemMethod) VALUES ('PRF1', 'UR01', 1)")
        Trn("PRF-1", "PRF1", "PRFA1", #1/5/2026#, 200, 250)
        Trn("PRF-2", "PRF1", "PRFA1", #1/6/2026#, 300, 450)
        Trn("PRF-3", "PRF1", "PRFA1", #1/7/2026#, -100, 0, "UR", True)
        Processing().RollTransactionCost("PRF1", "PRFA1", "PRCG", #1/1/2026#)
        ' 700.00 for 500 units (whole sums): 100 units leave at 1.40 each.
        Assert.Equal(-140D, CDec(Sql("SELECT TransCost FROM UnitTrn WHERE qTranID = 'PRF-3'")))
        Assert.Equal(400D, CDec(Sql("SELECT CumUnits FROM UnitTrn WHERE qTranID = 'PRF-3'")))
        ' The holding rebuilt at 31 Jan gives 400 units and a value of 700 - 140 = 560.
        Processing().AccountByFundProcess(#1/31/2026#, "PRF1", "PRFA1", "PRCG", 1)
        Assert.Equal({400D, 560D}, {"Units", "Value"}.Select(Function(c) CDec(Sql("SELECT " & c & " FROM AccountByFundHst WHERE qFundCode = 'PRF1'"))))
    End Sub

    <Fact>
    Public Sub EndOfDayAndMonthEndStepsAdvanceTheirSequences()
        ' Saved so that Finally can restore the sequence; the biz date is kept only to check that
        ' SOD left it alone.
        Dim seq = CInt(Sql("SELECT CurrSequence FROM GlobalSdf")), bizDate = CDate(Sql("SELECT BizDate FROM GlobalSdf"))
        Dim msg As String = ""
        Try
            ' Start-of-day steps wait for the end-of-day lock, which is off: the date stays.
            Processing().SODEODProcess("SOD", "SodChangeBizDate", False, msg)
            Assert.Equal(bizDate, CDate(Sql("SELECT BizDate FROM GlobalSdf")))
            Assert.Equal(seq, CInt(Sql("SELECT CurrSequence FROM GlobalSdf")))
            Processing().SODEODProcess("EOD", "EodAccByFundHst", False, msg)
            ' Each EOD step moves CurrSequence on by one.
            Assert.Equal(seq + 1, CInt(Sql("SELECT CurrSequence FROM GlobalSdf")))
            ' Running the step with sequence 8 for 31 Jan 2020 records that closing date and
            ' leaves the close sequence at 9.
            Processing().MonthEndExecution("EomUpdateClosingDate", 8, #1/31/2020#, #12/31/2019#, msg)
            ' EomPP is no month-end step: the close sequence stops after EomUpdateClosingDate.
            Assert.Equal(9, CInt(Sql("SELECT CurrCloseSequence FROM GlobalSdf")))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM ClosingDateHst WHERE ClosingDate = @p0", #1/31/2020#)))
        Finally
            ' Restores CurrSequence and resets CurrCloseSequence to 1, so the other cycle test
            ' starts from known values.
            Sql("UPDATE GlobalSdf SET CurrSequence = @p0, CurrCloseSequence = 1", seq)
        End Try
    End Sub

    <Fact>
    Public Sub AnEndOfDayMonthEndAndStartOfDayCycleRunsEveryStep()
        ' Moved to 31 Dec 2026, a month end clear of other tests' orders pending approval on the seeded date.
        Dim seeded = {Sql("SELECT BizDate FROM GlobalSdf"), Sql("SELECT LstBizDate FROM GlobalSdf"), Sql("SELECT EODLock FROM GlobalSdf"), Sql("SELECT CurrSequence FROM GlobalSdf"), Sql("SELECT CurrCloseSequence FROM GlobalSdf")}
        Sql("UPDATE GlobalSdf SET BizDate = @p0, LstBizDate = @p1, EODLock = 0, CurrSequence = 5, CurrCloseSequence = 1", #12/31/2026#, #12/30/2026#)
        ' MaturityDate is 4 Jan 2027, the working day the SOD steps move to.
        Sql("INSERT INTO FundSdf (qFundCode, AltFundCode, qCompanyID, UnitRounding, Status, MaturityDate) VALUES ('STP1', 'OPSTP1', 'UR01', 2, 'A', @p0)", #1/4/2027#)
        ' The 1.50 buy price here is what the EOD import is expected to copy into UnitPricesTrn.
        OnePort("INSERT INTO BoAAAUPricingTrn (qValDate, qFundCode, BuyPrice, SellPrice, ValPrice, HWM, GrossPerfFeePrice) VALUES (@p0, 'OPSTP1', 1.5, 1.4, 1.45, 0, 0); INSERT INTO aaAAAFundSdf (qFundCode) VALUES ('OPSTP1')", #12/31/2026#)
        Sql("INSERT INTO UnitOrder (qOrderID, TradeDate, ValueDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, GrossProceed, NetProceed, Status) VALUES ('STP-O', @p0, @p0, 'UP', 'STP1', 'STPA1', 'STPG', 150, 150, 'A')", #12/31/2026#)
        Dim steps = Service(Of IUtilitiesService)("UtilitiesService")
        Dim msg As String = ""
        Try
            For Each root In {"EOD", "EOM", "SOD"}
                ' Each root's steps run in the order the utilities service returns them: EOD, then
                ' EOM, then SOD.
                For Each s In steps.GetProcessSequecebyRootScript(root)
                    If root = "EOM" Then
                        Processing().MonthEndExecution(s.qScriptID, s.Sequence, #12/31/2026#, #11/30/2026#, msg)
                        Continue For
                    End If
                    Processing().SODEODProcess(root, s.qScriptID, False, msg)
                    ' After step n, CurrSequence is expected to be n mod 11 + 1: step 5 gives 6,
                    ' and step 11 wraps to 1.
                    If root = "EOD" Then Assert.Equal(s.Sequence Mod 11 + 1, CInt(Sql("SELECT CurrSequence FROM GlobalSdf")))
                Next
                ' The EOD lock is on after the EOD and EOM steps, and the SOD steps clear it.
                Assert.Equal(root <> "SOD", CBool(Sql("SELECT EODLock FROM GlobalSdf")))
            Next
            Assert.Equal(1.5, CDbl(Sql("SELECT BuyPrice FROM UnitPricesTrn WHERE qFundCode = 'STP1' AND ValueDate = @p0", #12/31/2026#)))
            ' The batch step posts the approved order at the imported price: 150.00 at 1.50.
            Assert.Equal(100D, CDec(Sql("SELECT TranUnits FROM UnitTrn WHERE qOrderID = 'STP-O'")))
            ' Its 100 units go to OnePortfolio; on the next working day the fund matures: a full redemption order awaits approval.
            Assert.Equal(100D, CDec(OnePort("SELECT UnitsCreated FROM BoAAAUPricingInputTrn WHERE qFundCode = 'OPSTP1'")))
            ' The maturity order ID is "M", then the fund, then the account.
            Assert.Equal("N", Sql("SELECT Status FROM UnitOrder WHERE qOrderID = 'MSTP1STPA1' AND qTrnCode = 'UR'"))
            ' EomPP is no month-end step: the close sequence stops after EomUpdateClosingDate.
            Assert.Equal(9, CInt(Sql("SELECT CurrCloseSequence FROM GlobalSdf")))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM ClosingDateHst WHERE ClosingDate = @p0", #12/31/2026#)))
            ' New Year's Day and the weekend are skipped.
            Assert.Equal(#1/4/2027#, CDate(Sql("SELECT BizDate FROM GlobalSdf")))
            ' The SOD steps end with the sequence back at 5, where the cycle started.
            Assert.Equal(5, CInt(Sql("SELECT CurrSequence FROM GlobalSdf")))
        Finally
            Sql("UPDATE GlobalSdf SET BizDate = @p0, LstBizDate = @p1, EODLock = @p2, CurrSequence = @p3, CurrCloseSequence = @p4", seeded)
            ' Removes the 31 Dec 2026 closing row so a later run starts without it.
            Sql("DELETE FROM ClosingDateHst WHERE ClosingDate = @p0", #12/31/2026#)
        End Try
    End Sub
End Class
