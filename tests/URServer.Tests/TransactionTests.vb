''' <summary>Orders, pads, approval, the unit ledger, codes and unit prices, through the running host.</summary>
<Collection("Server")>
Public Class TransactionTests
    ''' <summary>
    ''' The fixture is kept for its Root path, which PointPriceUploadAtTestData uses to point the
    ''' price-upload setting at the test data folder.
    ''' </summary>
    Private ReadOnly Fixture As ServerFixture
    Private ReadOnly Trn As ITransactionService = Service(Of ITransactionService)("TransactionService")
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this shared flag makes the fund and account
    ''' inserts run once per test process instead of once per test.
    ''' </summary>
    Private Shared Arranged As Boolean
    ''' <summary>
    ''' This is the business date shared by orders, pads, transactions and prices. The settlement
    ''' check expects 17 Dec 2026, which is this date plus TRNF2's lag of 3.
    ''' </summary>
    Private Const BizDate As Date = #12/14/2026#

    Public Sub New(fixture As ServerFixture)
        Me.Fixture = fixture
        If Arranged Then Return
        ' TRNF1 and TRNF2 carry the orders and transactions, and TRNP1 to TRNP3 are the funds in
        ' the price workbook. AltFundCode "OP" & f gives the OnePortfolio code, so OPTRNF1 maps
        ' back to TRNF1 in the import and CR/CN tests.
        For Each f In {"TRNF1", "TRNF2", "TRNP1", "TRNP2", "TRNP3"}
            ' Every fund gets UnitRounding 2, which is why the saved order of 10.125 units is read
            ' back as 10.13.
            Exec("INSERT INTO FundSdf (qFundCode, FundName, AltFundCode, qCompanyID, Status, UnitRounding) VALUES (@p0, @p1, @p2, 'UR01', 'A', 2)", f, "Fund " & f, "OP" & f)
        Next
        ' Only TRNF2 counts upfront charges in cost and settles three days late. The
        ' settlement-date check and the 1055 replacement cost both depend on these two values.
        Exec("UPDATE FundSdf SET UpfrontInCost = 1, SettlementLag = 3 WHERE qFundCode = 'TRNF2'")
        Exec("INSERT INTO AccountSdf (qAccountCode, AccountName) VALUES ('TRNA1', 'Account one'), ('TRNA2', 'Account two')")
        Arranged = True
    End Sub

    ''' <summary>
    ''' Runs against the registry database and returns the first column of the first row, or Nothing
    ''' for statements without a result set.
    ''' </summary>
    Private Shared Function Exec(sql As String, ParamArray args As Object()) As Object
        Return Run(FendarenCommon.GetConnection(), sql, args)
    End Function

    ''' <summary>
    ''' Same as Exec but on the OnePortfolio connection, for the pricing and CR/CN tables.
    ''' </summary>
    Private Shared Function ExecOP(sql As String, ParamArray args As Object()) As Object
        Return Run(FendarenCommon.GetConnectionOnePort(), sql, args)
    End Function

    Private Shared Function Run(cn As SqlConnection, sql As String, args As Object()) As Object
        Using cn
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Takes alternating name and value pairs, so SetAll(r, "Select", True) adds a Boolean column
    ''' Select and then sets it. A missing column is added with the value's type, which lets untyped
    ''' tables grow as needed. On typed rows the existing columns are used as they are. An
    ''' odd-length list fails on the last name with an index error.
    ''' </summary>
    Private Shared Sub SetAll(r As DataRow, ParamArray nameValue As Object())
        For i = 0 To nameValue.Length - 1 Step 2
            If Not r.Table.Columns.Contains(nameValue(i)) Then r.Table.Columns.Add(nameValue(i), nameValue(i + 1).GetType())
            r(nameValue(i)) = nameValue(i + 1)
        Next
    End Sub

    ''' <summary>
    ''' Builds a one-row "N" order for code UP on TRNF1, TRNA1 and TRNG1 at BizDate, with zero
    ''' amounts and empty text fields. An empty id makes the save issue a new ORD number. A known id
    ''' targets that existing order, which is how the approved-order check reaches its lock.
    ''' </summary>
    Private Shared Function OrderTable(id As String, units As Decimal) As DataTable
        Dim dt As New DataTable("UnitOrder")
        Dim r = dt.NewRow
        SetAll(r, "Remark", "N", "qOrderID", id, "TradeDate", BizDate, "ValueDate", BizDate, "qTrnCode", "UP", "qFundCode", "TRNF1",
               "qAccountCode", "TRNA1", "qAgentCode", "TRNG1", "ExpSettleDate", BizDate, "ActSettleDate", BizDate, "OrderUnits", units,
               "OrderPrice", 1.0, "UPFrCharRate", 0.0, "BaseCommRate", 0.0, "BreachFlag", 0, "FullRedemption", False, "Remarks", "TRN test")
        ' Passing 0D types these columns as Decimal, not Integer, because SetAll takes the column
        ' type from the value.
        For Each c In "GrossProceed NetProceed UPFrCharAmt BaseCommAmt BankChargesAmt UpfrontRebate CommAdj CpgUpFrAmt CpgCommAmt GSTAmount".Split(" "c)
            SetAll(r, c, 0D)
        Next
        For Each c In "qPlanCode qCampaignCode qChargeCode SettleMethod SettleReconKey ThirdPartyRefId ReleaseControl BankAccountNo EPFTransactionCode BreachDesc".Split(" "c)
            SetAll(r, c, "")
        Next
        dt.Rows.Add(r)
        Return dt
    End Function

    <Fact>
    Public Sub SavedOrderGetsARunningNumberAndRoundedUnits()
        Dim msg As String = ""
        ' The assertion passes msg as its message, so a failed save shows the server's reason.
        Assert.True(Trn.SaveUnitOrder(OrderTable("", 10.125D), msg), msg)
        Dim orders = Trn.GetOrdersbyAccFundAgentTradeDateStatus("TRNA1", "TRNF1", "TRNG1", BizDate, "N")
        ' Other tests save orders under the same account, fund, agent and date, so the order is
        ' picked out by its rounded units.
        Dim order = orders.Single(Function(o) o.OrderUnits = 10.13D)
        Assert.StartsWith("ORD", order.qOrderID)
        Assert.Equal("admin", order.LastKeyInBy)
        Assert.Equal(BizDate.AddDays(3), Trn.GetSettDate("TRNF2", "TRNG1", "UR", BizDate, 1))
    End Sub

    <Fact>
    Public Sub SwitchAndTransferPadsAreSavedAndListed()
        Dim sw As New dsTransaction.SwitchPadWrkDataTable
        Dim s = sw.NewSwitchPadWrkRow
        ' The typed switch row already has these columns, so SetAll only assigns values here.
        SetAll(s, "qSwitchID", "TRNS1", "qAccountCode", "TRNA1", "qAgentCode", "TRNG1", "qFundFrom", "TRNF1", "qFundTo", "TRNF2", "AccDate", BizDate, "UnitFrom", 50D, "status", "N")
        sw.Rows.Add(s)
        Trn.UpdateSwitchPadwrk(sw)
        Assert.Equal("TRNF2", Trn.GetSwitchpadbySwitchID("TRNS1").Single().qFundTo)
        ' The view comes back as plain rows, so the ID is read by column name.
        Assert.Equal("TRNS1", Trn.GetSwitchpadview("TRNA1", "TRNF1", "TRNF2", BizDate).Single()("qSwitchID"))

        Dim tp As New dsTransaction.TransferPadDataTable
        Dim t = tp.NewTransferPadRow
        SetAll(t, "qTranID", "TRNX1", "qFundCode", "TRNF1", "AccountFrom", "TRNA1", "AgentFrom", "TRNG1", "AccountTo", "TRNA2", "AgentTo", "TRNG1", "AccDate", BizDate, "Units", 20D, "status", "N")
        tp.Rows.Add(t)
        Trn.UpdateTransferPad(tp)
        Assert.Equal(20D, Trn.GetTransferPadByTranID("TRNX1").Single().Units)
        Assert.Equal("TRNX1", Trn.GetTransferPadView("TRNF1", "TRNA1", "TRNG1", BizDate, "N").Single()("qTranID"))
    End Sub

    <Fact>
    Public Sub ApprovedOrderIsLockedAndARejectedTransferMarked()
        Dim msg As String = ""
        Assert.True(Trn.SaveUnitOrder(OrderTable("", 7D), msg), msg)
        Dim id = Trn.GetOrdersbyAccFundAgentTradeDateStatus("TRNA1", "TRNF1", "TRNG1", BizDate, "N").First(Function(o) o.OrderUnits = 7D).qOrderID
        ' A transfer for TRNF2 goes in directly so the approval screen holds both an order and a
        ' transfer to act on.
        Exec("INSERT INTO TransferPad (qTranID, qFundCode, AccountFrom, AgentFrom, AccountTo, AgentTo, AccDate, Units, status, Remarks) VALUES ('TRNX2', 'TRNF2', 'TRNA2', 'TRNG2', 'TRNA1', 'TRNG2', @p0, 5, 'N', '')", BizDate)
        Dim screen As New DataTable("Approval")
        ' Merging into an untyped table lets the test add the Select and Pending columns. The %
        ' patterns pick up every fund, account and agent this class created with status "N".
        screen.Merge(Trn.GetApprovalScreenView("TRNF%", "TRNA%", "TRNG%", BizDate, BizDate, "N", False), False, MissingSchemaAction.Add)
        ' The procedure's columns come read-only; the screen's grid table takes Status back.
        screen.Columns("Status").ReadOnly = False
        ' Approval reads Select to choose rows and writes its outcome into Pending, which the next
        ' assertion checks.
        screen.Columns.Add("Select", GetType(Boolean)) : screen.Columns.Add("Pending", GetType(String))
        For Each r As DataRow In screen.Rows
            ' Only the order saved above is selected, so no other pending rows are approved.
            r("Select") = CStr(r("qTranID")) = id
        Next
        Trn.TransactionApproval(screen)
        Assert.Equal("Approved", screen.Select("qTranID = '" & id & "'")(0)("Pending"))
        Assert.Equal("A", Trn.GetUnitOrderbyOrderID(id).Single().Status)
        ' This passes unless the save succeeds with an empty message. The exact refusal text is
        ' then checked on the next line.
        Assert.False(Trn.SaveUnitOrder(OrderTable(id, 8D), msg) AndAlso msg = "", msg)
        Assert.Equal(id & " - already Approved!", msg)

        For Each r As DataRow In screen.Rows
            ' The selection moves to the transfer alone before rejecting.
            r("Select") = CStr(r("qTranID")) = "TRNX2"
        Next
        Trn.TransactionRejection(screen)
        Dim x2 = Trn.GetTransferPadByTranID("TRNX2").Single()
        ' Rejection sets status X and records the calling user as the canceller.
        Assert.Equal({"X", "admin"}, {x2.status, x2.LastCancelBy})
    End Sub

    <Fact>
    Public Sub SwitchStatusesChangeByIDListWithTheirReferences()
        Exec("INSERT INTO SwitchPadWrk (qSwitchID, qAccountCode, qFundFrom, AccDate, status) VALUES ('TRNS3', 'TRNA2', 'TRNF2', @p0, 'N'), ('TRNS4', 'TRNA2', 'TRNF2', @p0, 'N')", BizDate)
        ' The IDs and remarks are pipe-separated and paired by position, so TRNS3 gets R3 and
        ' TRNS4 gets R4. "SWITCH" selects the switch pads.
        Trn.UpdateOrderSwitchTransferStatusbyIDArray("TRNS3|TRNS4", "X", "SWITCH", "R3|R4")
        Dim s4 = Trn.GetSwitchpadbySwitchID("TRNS4").Single()
        Assert.Equal({"X", "R4", "admin"}, {s4.status, s4.Remarks, s4.LastCancelBy})
        Assert.Equal("R3", Trn.GetSwitchpadbySwitchID("TRNS3").Single().Remarks)
    End Sub

    ''' <summary>
    ''' Builds one UP purchase at price 1 for TRNA1 and TRNG3, with cost, net and gross all equal.
    ''' The row starts from ClassTransaction.InitTranDR.
    ''' </summary>
    Private Function Purchase(id As String, units As Decimal, cost As Decimal, Optional fund As String = "TRNF2", Optional day As Date = BizDate) As dsTransaction.UnitTrnDataTable
        Dim dt As New dsTransaction.UnitTrnDataTable
        Dim r = New ClassTransaction().InitTranDR(dt)
        r.qTranID = id : r.qTrnCode = "UP" : r.qFundCode = fund : r.qAccountCode = "TRNA1" : r.qAgentCode = "TRNG3"
        r.AccDate = day : r.ValueDate = day : r.TranUnits = units : r.TranrPrice = 1 : r.TransCost = cost : r.NetProceed = cost : r.GrossProceed = cost
        dt.Rows.Add(r)
        Return dt
    End Function

    <Fact>
    Public Sub ReversalRestoresTheHolding()
        Trn.UpdateUnitTrn(Purchase("TRNT1", 100D, 100D))
        ' The holding only exists after the account-by-fund process runs over the new transaction.
        Service(Of IProcessingService)("ProcessingService").AccountByFundProcess(BizDate, "TRNF2", "TRNA1", "TRNG3", 0)
        Assert.Equal(100D, Trn.GetHoldingByFundAccountAgent("TRNF2", "TRNA1", "TRNG3").Single().Units)

        Dim msg As String = ""
        ' Reversal flags the original with ReversalFlag 1 and posts a contra under the same ID
        ' plus "R", with the units negated (100 becomes -100).
        Assert.True(Trn.ReverseUnitTrn("TRNT1", BizDate, msg), msg)
        Assert.Equal("TRNT1 - Reversed!", msg)
        Assert.Equal(1, Trn.GetUnitTrnbyTrnID("TRNT1").Single().ReversalFlag)
        Assert.Equal(-100D, Trn.GetUnitTrnbyTrnID("TRNT1R").Single().TranUnits)
        ' The holding query leaves out zero holdings.
        Assert.Empty(Trn.GetHoldingByFundAccountAgent("TRNF2", "TRNA1", "TRNG3"))
    End Sub

    <Fact>
    Public Sub CancelPostsAUCContraAtTheCancelPrice()
        Trn.UpdateUnitTrn(Purchase("TRNT2", 40D, 40D))
        Dim dt As New DataTable("Cancel")
        dt.Rows.Add(dt.NewRow)
        ' The cancel screen's untyped table needs only TranID, Select and EffectiveCancelPrice.
        SetAll(dt.Rows(0), "TranID", "TRNT2", "Select", True, "EffectiveCancelPrice", 0.95D)
        Dim msg As String = ""
        Assert.True(Trn.CancelUnitTrn(dt, BizDate, msg), msg)
        Dim contra = Trn.GetUnitTrnbyTrnID("TRNT2R").Single()
        ' Comparing formatted strings ignores decimal scale, so a stored -40.0000 still matches
        ' "-40".
        Assert.Equal({"UC", "-40", "0.95"}, {contra.qTrnCode, contra.TranUnits.ToString("0.##"), contra.EffectiveCancelPrice.ToString("0.##")})
    End Sub

    <Fact>
    Public Sub EditPostsAReplacementCostedWithItsUpfrontCharges()
        ' The distinct ID and agent TRNG4 keep this holding apart from the other purchases on
        ' TRNA1 and TRNF2.
        Dim original = Purchase("UTPTRN01", 100D, 100D)
        original(0).qAgentCode = "TRNG4"
        Trn.UpdateUnitTrn(original)
        Dim edit As New DataTable("Edit")
        ' The typed row is merged into an untyped table so a Select column can be added.
        edit.Merge(Trn.GetUnitTrnbyTrnID("UTPTRN01"), False, MissingSchemaAction.Add)
        SetAll(edit.Rows(0), "Select", True)
        SetAll(edit.Rows(0), "NetProceed", 1000D, "UPFrCharAmt", 30D, "CpgUpFrAmt", 20D, "UpfrontRebate", 5D)
        Dim msg As String = ""
        Assert.True(Trn.EditUnitTrn(edit, msg), msg)
        Dim rows = Trn.GetTrnsByFundAccountAgent("TRNA1", "TRNF2", "TRNG4")
        Assert.Equal(-100D, rows.Single(Function(r) r.qTranID = "UTPTRN01R").TranUnits)
        Dim replacement = rows.Single(Function(r) r.qTranID.StartsWith("UTP26P"))
        ' The fund counts upfront charges in cost: 1000 + 20 + 5 + 30.
        Assert.Equal(1055D, replacement.TransCost)
        ' The holding stays at 100 because the -100 contra and the 100-unit replacement cancel
        ' out.
        Assert.Equal(100D, Trn.GetHoldingByFundAccountAgent("TRNF2", "TRNA1", "TRNG4").Single().Units)
    End Sub

    <Fact>
    Public Sub TransactionCodeIsSavedAndRead()
        Dim dt As New dsTransaction.TransactionCodeSdfDataTable
        Dim r = dt.NewTransactionCodeSdfRow
        SetAll(r, "qTrnCode", "TRC", "TrnDesc", "Test code", "RunNoPrefix", "TC")
        dt.Rows.Add(r)
        Trn.UpdateTransactionCodeSdf(dt)
        Assert.Equal("Test code", Trn.GetTrnCodeSdfbyTrnCode("TRC").Single()("TrnDesc"))
    End Sub

    <Fact>
    Public Sub PricesAreKeptAndShownBesideTheEarlierDate()
        Dim dt As New dsTransaction.UnitPricesTrnDataTable
        ' These are two consecutive value dates, with buy price 1.1 on the 2nd and 1.2 on the 3rd.
        For Each d In {#11/2/2026#, #11/3/2026#}
            Dim r = dt.NewUnitPricesTrnRow
            r.qFundCode = "TRNF1" : r.ValueDate = d : r.BuyPrice = If(d.Day = 2, 1.1, 1.2) : r.RedeemPrice = 1
            dt.Rows.Add(r)
        Next
        Trn.UpdateUnitPrices(dt)
        Assert.Equal(1.2, Trn.GetUnitPricesTrnbyFundValuedate("TRNF1", #11/3/2026#).Single().BuyPrice)
        ' Asking for 3 Nov against 2 Nov puts the earlier day's 1.1 beside the current price as
        ' LastBuyPrice.
        Dim view = Trn.GetFundPriceView(#11/3/2026#, #11/2/2026#, "TRNF1").Single()
        Assert.Equal(1.1, CDbl(view("LastBuyPrice")))
    End Sub

    ''' <summary>
    ''' The saved setting ends in "/" and persists, so both workbook tests read from the same test
    ''' data folder.
    ''' </summary>
    Private Sub PointPriceUploadAtTestData()
        Dim settings = Service(Of ISettingService)("SettingService")
        Dim dt = settings.GetSettingBySettingName("PriceUpload")
        dt(0).S_Value = Path.Combine(Fixture.Root, "tests", "URServer.Tests", "data") & "/"
        settings.UpdateSetting(dt)
    End Sub

    <Fact>
    Public Sub EodUploadTakesTheBusinessDateRowsOfTheWorkbook()
        PointPriceUploadAtTestData()
        ' "EOD" loads only the workbook rows dated at the business date, and three are expected.
        Assert.Equal("3 Price Record Uploaded", Trn.PriceUpload("", "EOD", New DataTable("None")))
        Assert.Equal(3.3, Trn.GetUnitPricesTrnbyFundValuedate("TRNP3", BizDate).Single().BuyPrice)
        ' Column E empty: the buy price stands for the value price.
        Assert.Equal(2.2, Trn.GetUnitPricesTrnbyFundValuedate("TRNP2", BizDate).Single().ValuePrice)
    End Sub

    <Fact>
    Public Sub UnknownFundInTheWorkbookStopsTheUpload()
        PointPriceUploadAtTestData()
        ' In "File" mode a row for unknown fund TRNX9 stops the whole upload with a fault, and
        ' none of its prices are saved.
        Dim fault = Assert.ThrowsAny(Of FaultException)(Function() Trn.PriceUpload("", "File", New DataTable("None")))
        Assert.Contains("Fund Code (TRNX9) didn't exist at FundSdf. 0 Record Uploaded.", fault.Message)
        Assert.Empty(Trn.GetUnitPricesbyFundValueDtRange("TRNX9", #1/1/2026#, #12/31/2026#))
    End Sub

    <Fact>
    Public Sub ManualPricesAreRoundedAndARepeatedRowUpdatesTheFirst()
        Dim dt As New DataTable("Manual")
        ' Both rows use the same fund and date, so the second one lands on the first.
        For Each p In {1.1234567891, 1.5}
            Dim r = dt.NewRow
            ' ValuePrice12D differs from p in the 11th decimal place, which shows how far each
            ' field is rounded.
            SetAll(r, "qFundCode", "TRNF2", "ValueDate", #10/1/2026#, "BuyPrice", p, "RedeemPrice", 1.0, "ValuePrice", 1.0, "ValuePrice12D", p + 0.0000000000234, "HWM", 1.0, "GrossPerfFeePrice", 0.0)
            dt.Rows.Add(r)
        Next
        ' Both rows are counted, but the second updates the first, so the stored buy price is 1.5.
        Assert.Equal("2 Price Record Uploaded", Trn.PriceUpload("", "Upload", dt))
        Dim price = Trn.GetUnitPricesTrnbyFundValuedate("TRNF2", #10/1/2026#).Single()
        Assert.Equal(1.5, price.BuyPrice)
        dt.Rows.RemoveAt(1)
        ' With only the first row left, the stored values come back as 1.123456789 (nine decimals)
        ' and 1.123456789123 (twelve decimals, from 1.1234567891234).
        Trn.PriceUpload("", "Upload", dt)
        price = Trn.GetUnitPricesTrnbyFundValuedate("TRNF2", #10/1/2026#).Single()
        Assert.Equal({1.123456789, 1.123456789123}, {price.BuyPrice, price.ValuePrice12D})
    End Sub

    <Fact>
    Public Sub PricesAreImportedFromOnePortfolioUnderTheRegistryFundCode()
        ' OnePortfolio prices are keyed by the OP code. The all-zero OPTRNF2 row is reported as
        ' not found instead of being stored.
        ExecOP("INSERT INTO BoAAAUPricingTrn (qValDate, qFundCode, BuyPrice, SellPrice, ValPrice, HWM, GrossPerfFeePrice) VALUES (@p0, 'OPTRNF1', 1.5, 1.4, 1.45, 1.6, 0.02), (@p0, 'OPTRNF2', 0, 0, 0, 0, 0)", BizDate)
        Dim msg As String = ""
        Service(Of IProcessingService)("ProcessingService").ImportUnitPrices(BizDate, msg)
        Assert.Contains("TRNF2 - Price not Found!", msg)
        Dim price = Trn.GetUnitPricesTrnbyFundValuedate("TRNF1", BizDate).Single()
        ' SellPrice is stored as RedeemPrice and ValPrice as ValuePrice12D.
        Assert.Equal(1.4, price.RedeemPrice)
        Assert.Equal(1.45, price.ValuePrice12D)
    End Sub

    <Fact>
    Public Sub CreationTotalsGoToOnePortfolioUnlessTheDateIsClosed()
        ' d1 is open in OnePortfolio (CloseFlag F) and d2 is closed (T).
        Dim d1 = #11/16/2026#, d2 = #11/17/2026#
        ' The purchase holds 30 units costing 33, and these units are the figure later written for
        ' d1.
        Trn.UpdateUnitTrn(Purchase("TRNT3", 30D, 33D, "TRNF1", d1))
        Trn.UpdateUnitTrn(Purchase("TRNT4", 12D, 12D, "TRNF1", d2))
        ExecOP("INSERT INTO aaAAAFundSdf (qFundCode) VALUES ('OPTRNF1')")
        ExecOP("INSERT INTO BoAAAUPricingTrn (qValDate, qFundCode, CloseFlag) VALUES (@p0, 'OPTRNF1', 'F'), (@p1, 'OPTRNF1', 'T')", d1, d2)
        ' The settle-date input table is not this upload's (CrCntoOPWSettleDate off).
        ExecOP("INSERT INTO BoAAAUPricingInputTrnSettleDate (qFundCode, qValDate, SettleDate, UnitsCreated, KeyInDate, KeyInBy) VALUES ('OPTRNF1', @p0, @p0, 9, @p0, 'x')", d1)
        Dim summary As New DataTable("CrCn")
        ' The summary holds one row per value date for TRNF1.
        summary.Merge(Trn.GetCrCnSummaryByValueDate(d1, d2, "%%", "TRNF1"), False, MissingSchemaAction.Add)
        Assert.Equal(2, summary.Rows.Count)
        Dim msg As String = ""
        ' Each date gets its own line in msg: d1 is uploaded, and d2 is reported as already
        ' closed.
        Assert.True(Trn.UploadCRCNToOP(summary, msg))
        Assert.Contains("TRNF1 (OPTRNF1)Then: 16/Nov/2026 Total Units and Amounts Uploaded to OnePortfolio!", msg)
        Assert.Contains("TRNF1 (OPTRNF1): 17/Nov/2026 (Pricing Date - 17/Nov/2026) already CLOSED in OnePortfolio!", msg)
        ' Only the open date receives the 30 units created.
        Assert.Equal(30D, CDec(ExecOP("SELECT UnitsCreated FROM BoAAAUPricingInputTrn WHERE qFundCode = 'OPTRNF1' AND qValDate = @p0", d1)))
        ' The settle-date table still holds the 9 inserted above, so this upload did not write to
        ' it.
        Assert.Equal(9D, CDec(ExecOP("SELECT UnitsCreated FROM BoAAAUPricingInputTrnSettleDate WHERE qFundCode = 'OPTRNF1' AND qValDate = @p0", d1)))
    End Sub
End Class
