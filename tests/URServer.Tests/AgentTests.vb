''' <summary>Agents and their set-up through AgentService, the agent history, AUM, trailer and payment statements
''' that ClassAgent builds through ProcessingService. Codes start with "TAG"; dates are in 2037.</summary>
<Collection("Server")>
Public Class AgentTests

    Private Shared Function Agents() As IAgentService
        ' Each call builds a new AgentService client signed in as the default user.
        Return Service(Of IAgentService)("AgentService")
    End Function

    Private Shared Function Db(sql As String, ParamArray values As Object()) As Object
        Using cn = FendarenCommon.GetConnection(), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Saves agents (code, rank, master, commission category) through UpdateAgentSdf.</summary>
    Private Shared Sub AddAgents(category As String, ParamArray rows As Object())
        Dim dt As New dsAgent.AgentSdfDataTable
        ' Rows arrive in threes (code, rank, master), with Nothing for an agent that has no
        ' master; a count that is not a multiple of three throws on the missing values.
        For i = 0 To rows.Length - 1 Step 3
            ' Values go into the typed table by column position, so the fixed fields must keep the
            ' table's column order; the category argument is shared by every agent in the call.
            dt.Rows.Add(rows(i), "Agent " & rows(i), "HQ", "IND", "NONE", category, rows(i + 1), rows(i + 2), "A", "t", Nothing)
        Next
        Agents().UpdateAgentSdf(dt)
    End Sub

    Private Shared Function Balance(agent As String, closeDate As Date) As Decimal
        ' Sums every ledger amount for the agent and close date; ISNULL turns an empty set into 0,
        ' so an agent without rows has a balance of 0 rather than DBNull.
        Return CDec(Db("SELECT ISNULL(SUM(Amount), 0) FROM AgentPaymentTrn WHERE qAgentCode = @p0 AND CloseDate = @p1", agent, closeDate))
    End Function

    <Fact>
    Public Sub AgentsAndAgenciesAreSavedListedAndDeleted()
        Dim client = Agents()
        Dim agency As New dsAgent.AgencySdfDataTable
        agency.Rows.Add("TAGY", "Agency TAG", "t", Nothing)
        client.UpdateAgencySdf(agency)
        Assert.Equal("Agency TAG", client.GetAgencybyAgencyCode("TAGY")(0)("AgencyName"))
        ' A rank-2 master with no master of its own, and a rank-1 sub-agent under it.
        AddAgents("STD", "TAG25M", 2, Nothing, "TAG25S", 1, "TAG25M")
        Dim agent = client.GetAgentbyAgentCode("TAG25S")
        agent(0)("qAgencyCode") = "TAGY"
        ' The fetched row is changed and sent back, so this save updates the existing agent.
        client.UpdateAgentSdf(agent)
        Assert.Equal("TAGY", client.GetAgentbyAgentCode("TAG25S")(0)("qAgencyCode"))
        Dim hst As New dsAgent.AgentSdfHstDataTable
        hst.Rows.Add(Nothing, #1/5/2037#, "TAG25S", "Agent", "TAGY", "IND", "NONE", "STD", 1, "TAG25M", "A", "t", Nothing)
        client.UpdateAgentSdfHst(hst)
        Assert.Equal(1, CInt(Db("SELECT COUNT(*) FROM AgentSdfHst WHERE qAgentCode = 'TAG25S'")))
        ' The listing for the master holds two rows, the master and its sub-agent.
        Assert.Equal(2, client.GetAgentListing("TAG25M").Count)
        Assert.Equal(1, client.GetAgentRankingDetails("TAG25S").Count)
        client.DeleteAgentSdfbyAgentCode("TAG25S")
        Assert.Equal(0, client.GetAgentbyAgentCode("TAG25S").Count)
    End Sub

    <Fact>
    Public Sub AgentTypesAndSubAgentTypesAreSaved()
        Dim client = Agents()
        Dim types As New dsAgent.AgentTypeSdfDataTable
        types.Rows.Add("TAGT", "Type TAG", "t", Nothing)
        client.UpdateAgentTypeSdf(types)
        Dim subTypes As New dsAgent.SubAgentTypeSdfDataTable
        subTypes.Rows.Add("TAGST", "Sub-type TAG", "t", Nothing)
        client.UpdateSubAgentTypeSdf(subTypes)
        Assert.Equal("Type TAG", client.GetAgentTypebyAgentType("TAGT")(0)("Description"))
        Assert.Equal("Sub-type TAG", client.GetSubAgentTypebySubAgentType("TAGST")(0)("Description"))
    End Sub

    <Fact>
    Public Sub CommissionChartIsCompletedAgentsPairedAndCategoryDeletedWithItsRates()
        Dim client = Agents()
        Dim category As New dsAgent.AgentComCategorySdfDataTable
        category.Rows.Add("TAGC", "Category TAG", "t", Nothing)
        client.UpdateAgentCommCat(category)
        Db("INSERT INTO FundComCategorySdf (qFundComCategory) VALUES ('T27')")
        Db("INSERT INTO AccountCATSdf (AccountCAT) VALUES ('TAG27A')")
        Db("INSERT INTO AccountCATSdf (AccountCAT) VALUES ('TAG27B')")
        Dim chart As New dsAgent.CommChartSdfDataTable
        ' Only account category TAG27A gets a chart rate, leaving TAG27B for the bulk create below
        ' to fill.
        chart.Rows.Add("T27", "TAGC", "TAG27A", 1.5, "t", Nothing)
        client.UpdateCommChart(chart)
        Dim rel As New dsAgent.CommRelationshipSdfDataTable
        ' An override of 0.5 for a rank-2 master over a rank-1 sub-agent in this category.
        rel.Rows.Add(2, 1, "TAGC", 0.5, "t", Nothing)
        client.UpdateCommRelationshiop(rel)
        Assert.Equal(0.5, CDbl(client.GetCommRalationshipbyMstSubRankAgentCom(2, 1, "TAGC")(0)("OverrideRate")))

        ' The bulk create adds the missing account categories at rate 0 and keeps the rate already set.
        client.CreateAvailCommChart()
        Assert.Equal(1.5, CDbl(client.GetCommChartbyComCatRank("T27", "TAGC", "TAG27A")(0)("CommRate")))
        Assert.Equal(0.0, CDbl(client.GetCommChartbyComCatRank("T27", "TAGC", "TAG27B")(0)("CommRate")))
        ' Only a lower bound is checked: the two account categories set up here must be among the
        ' rows.
        Assert.True(client.GetCommChartbyFundAgentCat("T27", "TAGC").Count >= 2)
        Assert.True(client.GetCommChartbyFundCat("T27").Count >= 2)

        AddAgents("TAGC", "TAG27M", 2, Nothing, "TAG27S", 1, "TAG27M")
        ' Pairing the agents of category TAGC copies the rank-2-over-rank-1 override of 0.5 into
        ' the master/sub pair history, read back on the next line.
        client.CreateAgentPair(#1/31/2037#, "TAGC")
        Assert.Equal(0.5, CDbl(client.GetMasterAgentHst(#1/31/2037#, "TAG27M", "TAG27S")(0)("OverrideRate")))

        ' Deleting the category also removes its chart rows and override relationships, as the
        ' three counts below check.
        client.DeleteAgentCommCategory("TAGC")
        Assert.Equal(0, client.GetAgentComCategorybyAgentComCat("TAGC").Count)
        Assert.Equal(0, client.GetCommChartbyFundAgentCat("T27", "TAGC").Count)
        Assert.Equal(0, client.GetCommRalationshipbyMstSubRankAgentCom(2, 1, "TAGC").Count)
    End Sub

    <Fact>
    Public Sub GroupTrailerRateWinsOverTheChartRate()
        Dim client = Agents()
        Dim group As New dsAgent.AgentGroupSdfDataTable
        group.Rows.Add("TAGG", "Group TAG", "t", Nothing)
        client.UpdateAgentGroupSdf(group)
        Dim assign As New dsAgent.AgentGroupAssignSdfDataTable
        assign.Rows.Add("TAGG", "TAG28A", "t", Nothing)
        assign.Rows.Add("TAGG", "TAG28B", "t", Nothing)
        ' Both agents join the group, so the group's fund trailer rate reaches TAG28A.
        client.UpdateAgentGroupAssignSdf(assign)
        Dim fundTrailer As New dsAgent.AgentFundTrailerSdfDataTable
        fundTrailer.Rows.Add("TAGG", "TAG28F", 0.6, "t", Nothing)
        client.UpdateAgentFundTrailerSdf(fundTrailer)
        Dim trailer As New dsAgent.TrailerCommSdfDataTable
        trailer.Rows.Add("T28", "TAGC28", "2", #1/1/2037#, 0.75, "t", Nothing)
        ' A chart rate for fund category T28, agent category TAGC28 and rank "2", already in
        ' effect for the month, so it would apply to TAG28A if the group rate did not.
        client.UpdateTrailerCommSdf(trailer)

        Assert.Equal("Group TAG", client.GetAgentGroupByAgentGrpCode("TAGG")(0)("Description"))
        Assert.Equal(2, client.GetAgentGroupAssignByAgentGrpCode("TAGG").Count)
        Assert.Equal(1, client.GetAgentGroupAssignByAgentCode("TAG28B").Count)
        Assert.Equal(1, client.GetAgentGroupAssignByAgentGrpCodeNAgentCode("TAGG", "TAG28A").Count)
        Assert.Equal(0.6, CDbl(client.GetFundTrailerByAgentGrpCodeNFundCode("TAGG", "TAG28F")(0)("TrailerRate")))
        Assert.Equal(1, client.GetFundTrailerByAgentGrpCode("TAGG").Count)
        Assert.Equal(0.75, CDbl(client.GetTrailerCommByFundNAgentCommCat("T28", "TAGC28", "2", #1/1/2037#)(0)("TrailerRate")))

        ' The group's rate for the fund (0.6 % a year) wins over the chart's 0.75 %: 1000 units at 2 give 2000 of AUM and a
        ' month's trailer of 1.00. Only the AUM and trailer steps run.
        Db("INSERT INTO ClosingDateHst (ClosingDate) VALUES (@p0)", #6/30/2037#)
        ' The fund's commission category ties it to the chart row above.
        Db("INSERT INTO FundSdf (qFundCode, qFundComCategory) VALUES ('TAG28F', 'T28')")
        Db("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, ValuePrice) VALUES ('TAG28F', @p0, 2)", #6/30/2037#)
        Db("INSERT INTO UnitTrn (qTranID, AccDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, TranUnits, BaseCommAmt) " &
           "VALUES ('TAG28-1', @p0, 'UP', 'TAG28F', 'TAG28ACC', 'TAG28A', 1000, 50)", #6/10/2037#)
        ' TAG28A gets category TAGC28 and rank 2, the same keys as the chart row, so both rates
        ' are candidates.
        AddAgents("TAGC28", "TAG28A", 2, Nothing)
        Dim msg As String = ""
        ' Only the third and fourth flags are True; the counts below expect no AgentAccountHst and
        ' no AgentPaymentTrn rows, so no account history or payments were written.
        Service(Of IProcessingService)("ProcessingService").MonthEndRecalc(#6/30/2037#, "%%", "%%", "TAG28A", msg, False, False, True, True, False)
        Assert.Equal(0.6, CDbl(Db("SELECT TrailerRate FROM AgentTrailerHst WHERE qAgentCode = 'TAG28A'")))
        Assert.Equal(1D, CDec(Db("SELECT TrailerAmt FROM AgentTrailerHst WHERE qAgentCode = 'TAG28A'")))
        Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM AgentAccountHst WHERE qAgentCode = 'TAG28A'")))
        Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM AgentPaymentTrn WHERE qAgentCode = 'TAG28A'")))
    End Sub

    ''' <summary>February 2037: a purchase of 1000 units (gross 1200, commission 30 + 5 - 1) by the sub-agent, after 500
    ''' units bought in January; the fund's last price before the close is 1.5, the sub-agent's trailer rate 1.2 % a
    ''' year and the master's override 10 % of the sub-agent's purchases.</summary>
    <Fact>
    Public Sub MonthEndRecalcBuildsHistoryAumTrailerAndStatements()
        Db("INSERT INTO ClosingDateHst (ClosingDate) VALUES (@p0)", #1/31/2037#)
        Db("INSERT INTO ClosingDateHst (ClosingDate) VALUES (@p0)", #2/28/2037#)
        Db("INSERT INTO FundSdf (qFundCode, qFundComCategory) VALUES ('TAG31F', 'T31')")
        Db("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, ValuePrice) VALUES ('TAG31F', @p0, 1.5)", #2/27/2037#)
        ' A price after the close; if it were used the AUM would be 1500 × 9 = 13500 instead of
        ' 2250.
        Db("INSERT INTO UnitPricesTrn (qFundCode, ValueDate, ValuePrice) VALUES ('TAG31F', @p0, 9)", #3/5/2037#)
        Db("INSERT INTO UnitTrn (qTranID, AccDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, TranUnits, GrossProceed, BaseCommAmt, CpgCommAmt, CommAdj) " &
           "VALUES ('TAG31-1', @p0, 'UP', 'TAG31F', 'TAG31ACC', 'TAG31S', 1000, 1200, 30, 5, -1)", #2/10/2037#)
        ' This earlier purchase falls before the month being checked, so it is missing from the
        ' account history below, yet its units still count in the AUM.
        Db("INSERT INTO UnitTrn (qTranID, AccDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, TranUnits, GrossProceed, BaseCommAmt) " &
           "VALUES ('TAG31-2', @p0, 'UP', 'TAG31F', 'TAG31ACC', 'TAG31S', 500, 500, 10)", #1/15/2037#)
        ' Keyed on rank 2 over rank 1 in TAG31C, the ranks and category AddAgents gives TAG31M and
        ' TAG31S below.
        Db("INSERT INTO CommRelationshipSdf (MstRank, SubRank, qAgentComCategory, OverrideRate) VALUES (2, 1, 'TAG31C', 10)")
        Db("INSERT INTO TrailerCommSdf (qFundComCategory, qAgentComCategory, Rank, EffectiveDate, TrailerRate) VALUES ('T31', 'TAG31C', '1', @p0, 1.2)", #1/1/2037#)
        AddAgents("TAG31C", "TAG31M", 2, Nothing, "TAG31S", 1, "TAG31M")

        Dim msg As String = ""
        ' The date passed is a day inside the month; results are read under that month's closing
        ' date, and the pattern "TAG31%" limits the run to this test's agents.
        Service(Of IProcessingService)("ProcessingService").MonthEndRecalc(#2/1/2037#, "%%", "%%", "TAG31%", msg, True, True, True, True, True)

        Dim client = Agents()
        Dim hst = client.GetAgentAccountHist(#1/31/2037#, #2/28/2037#).Where(Function(r) CStr(r("qTranID")).StartsWith("TAG31")).ToList()
        Assert.Equal("TAG31-1", Assert.Single(hst)("qTranID"))
        ' Worked: commission is 30 + 5 - 1 = 34.
        Assert.Equal(34D, CDec(Db("SELECT CommAmt FROM AgentAccountHst WHERE qTranID = 'TAG31-1'")))
        Assert.Single(client.GetAgentOverrideHst(#1/31/2037#, #2/28/2037#).Where(Function(r) CStr(r("qAgentCode")) = "TAG31M"))
        ' Worked: 10 % of the gross 1200 gives 120.
        Assert.Equal(120D, CDec(Db("SELECT OverrideAmt FROM AgentOverrideHst WHERE qAgentCode = 'TAG31M' AND CloseDate = @p0", #2/28/2037#)))
        ' Worked: (1000 + 500) units × 1.5 = 2250.
        Assert.Equal(2250D, CDec(Db("SELECT AUM FROM AgentAUMListing WHERE qAgentCode = 'TAG31S' AND CloseDate = @p0", #2/28/2037#)))
        Assert.Single(client.GetAgentTrailereHst(#1/31/2037#, #2/28/2037#).Where(Function(r) CStr(r("qAgentCode")) = "TAG31S"))
        ' Worked: 2250 × 1.2 % ÷ 12 = 2.25 for the month.
        Assert.Equal(2.25D, CDec(Db("SELECT TrailerAmt FROM AgentTrailerHst WHERE qAgentCode = 'TAG31S' AND CloseDate = @p0", #2/28/2037#)))
        ' The sub-agent's balance is commission plus trailer, 34 + 2.25 = 36.25; the master's is
        ' the override alone.
        Assert.Equal(36.25D, Balance("TAG31S", #2/28/2037#))
        Assert.Equal(120D, Balance("TAG31M", #2/28/2037#))
        Assert.Equal(1, client.GetAgentAccountSummary(#2/28/2037#, "TAG31S").Count)
        Assert.Equal(1, client.GetAgentAccountDetails(#2/28/2037#, "TAG31S").Count)
        Assert.Single(Service(Of ITransactionService)("TransactionService").GetAgentTransaction(#1/31/2037#, #2/28/2037#).Where(Function(r) CStr(r("qTranID")).StartsWith("TAG31")))

        ' A pair's rate changed by hand is kept when the month is recalculated.
        Dim pair = client.GetMasterAgentHst(#2/28/2037#, "TAG31M", "TAG31S")
        Assert.Equal(10.0, CDbl(pair(0)("OverrideRate")))
        ' Raising the pair's rate to 12 and re-running only the account step gives the master 12 %
        ' of 1200 = 144 while the sub-agent stays at 36.25, so the step reads the stored pair
        ' instead of rebuilding it.
        pair(0)("OverrideRate") = 12.0
        client.UpdateMasterAgentHst(pair)
        Service(Of IProcessingService)("ProcessingService").AgentAccountProcess(#2/28/2037#, "TAG31%")
        Assert.Equal(144D, Balance("TAG31M", #2/28/2037#))
        Assert.Equal(36.25D, Balance("TAG31S", #2/28/2037#))
    End Sub

    <Fact>
    Public Sub PaymentLowersTheBalanceAndItsReversalRestoresIt()
        Db("INSERT INTO UnitTrn (qTranID, AccDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, GrossProceed, BaseCommAmt) " &
           "VALUES ('TAG30-1', @p0, 'UP', 'TAG30F', 'TAG30ACC', 'TAG30', 2000, 100)", #4/10/2037#)
        ' The account step alone turns the BaseCommAmt of 100 into the balance for that close.
        Service(Of IProcessingService)("ProcessingService").AgentAccountProcess(#4/30/2037#, "TAG30")
        Assert.Equal(100D, Balance("TAG30", #4/30/2037#))

        Dim client = Agents()
        Dim pay As New DataTable("Payment")
        ' A plain DataTable holding the agent, amount and reference for the payment call.
        pay.Columns.Add("qAgentCode") : pay.Columns.Add("Amount", GetType(Decimal)) : pay.Columns.Add("PaymentRef")
        pay.Rows.Add("TAG30", 60D, "CHQ1")
        ' Paid after the close but booked against it: 100 - 60 = 40, and the ledger now holds the
        ' commission row and the payment row.
        client.AddAgentPayment(pay, #5/2/2037#, #4/30/2037#)
        Assert.Equal(40D, Balance("TAG30", #4/30/2037#))
        Assert.Equal(2, client.GetAgentPaymentTran("TAG30", #4/30/2037#).Count)

        ' The payment row is the one with TrnType 'PMT'; its id keys both the reference change and
        ' the reversal.
        Dim id = CInt(Db("SELECT qPaymentID FROM AgentPaymentTrn WHERE qAgentCode = 'TAG30' AND TrnType = 'PMT'"))
        Dim ref As New DataTable("Reference")
        ref.Columns.Add("qPaymentID", GetType(Integer)) : ref.Columns.Add("PaymentRef")
        ref.Rows.Add(id, "CHQ2")
        client.UpdateAgentPmtReference(ref)
        Assert.Equal("CHQ2", Db("SELECT PaymentRef FROM AgentPaymentTrn WHERE qPaymentID = @p0", id))

        ' The reversal adds a third ledger row that brings the sum back from 40 to 100.
        client.RevAgentPayment(ref, #5/3/2037#)
        Assert.Equal(100D, Balance("TAG30", #4/30/2037#))
        ' A payment already reversed is left alone.
        client.RevAgentPayment(ref, #5/4/2037#)
        Assert.Equal(100D, Balance("TAG30", #4/30/2037#))
        Assert.Equal(3, client.GetAgentPaymentTran("TAG30", #4/30/2037#).Count)
        ' RevDate keeps the first reversal's date, confirming the second call changed nothing.
        Assert.Equal(#5/3/2037#, CDate(Db("SELECT RevDate FROM AgentPaymentTrn WHERE qPaymentID = @p0", id)))
    End Sub
End Class
