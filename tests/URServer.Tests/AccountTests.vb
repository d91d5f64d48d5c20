''' <summary>Clients, accounts, funds and holdings (AccountService and the few Utilities, Processing and
''' Transaction operations over dsAccount), through the running server. Codes start with "AC".</summary>
<Collection("Server")>
Public Class AccountTests

    ''' <summary>
    ''' One AccountService client, signed in as the default user "admin" through Clients.Service;
    ''' that default is why the audit check further down expects UserID 'admin'.
    ''' </summary>
    Private ReadOnly Acc As IAccountService = Service(Of IAccountService)("AccountService")

    ''' <summary>Adds a row with every column set (typed columns allow no nulls), then the given name/value pairs.</summary>
    Private Shared Function AddRow(Of T As DataTable)(table As T, ParamArray pairs() As Object) As T
        ' NewRow leaves columns without values, so every column except an auto-increment one is
        ' filled first; Rows.Add then cannot fail on a column that allows no nulls, and the pairs
        ' overwrite only the columns a test cares about.
        Dim row = table.NewRow()
        For Each c As DataColumn In table.Columns
            If c.AutoIncrement Then Continue For
            ' Defaults by type: String gets "", Date a fixed day, Byte() a one-byte array, and any
            ' other type the value Activator.CreateInstance makes, which is 0 for numbers and
            ' False for Boolean.
            row(c) = If(c.DataType Is GetType(String), "", If(c.DataType Is GetType(Date), CObj(#1/2/2024#), If(c.DataType Is GetType(Byte()), New Byte() {1}, Activator.CreateInstance(c.DataType))))
        Next
        ' Pairs are read as name, value, name, value; with an odd count the last name has no
        ' partner and pairs(i + 1) throws IndexOutOfRangeException.
        For i = 0 To pairs.Length - 1 Step 2
            row(CStr(pairs(i))) = pairs(i + 1)
        Next
        table.Rows.Add(row)
        ' Returning the same table lets calls nest, so AddRow(AddRow(table, ...), ...) leaves two
        ' rows in one table that are saved in a single call.
        Return table
    End Function

    Private Shared Function Sql(text As String, ParamArray values() As Object) As Object
        Using cn = FendarenCommon.GetConnection()
            cn.Open()
            Using cmd As New SqlCommand(text, cn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub ClientsAndClientTypesAreSavedAndFound()
        ' The saved client is then found three ways; the name look-up is given only a fragment
        ' from inside the stored surname, so the test expects a match within the name, not only an
        ' exact one.
        Acc.UpdateClientSdf(AddRow(New dsAccount.ClientSdfDataTable, "qClientCode", "ACCL1", "Surname", "Tanaka", "ICNumber", "AC-IC-1", "AutoEmail", 1S))
        Assert.Equal("Tanaka", Acc.GetClientSdfbyClientCode("ACCL1")(0)("Surname"))
        Assert.Equal("ACCL1", Acc.GetClientSdfbyICNo("AC-IC-1")(0)("qClientCode"))
        Assert.Equal("ACCL1", Acc.GetClientSdfbyClientName("anak")(0)("qClientCode"))
        ' AutoEmail was saved as 1, so flag 1 finds the client and flag 0 finds nothing, showing
        ' the flag is part of the filter.
        Assert.Equal(1, Acc.GetClientbyClientCodeAutoEmail("ACCL1", 1).Count)
        Assert.Equal(0, Acc.GetClientbyClientCodeAutoEmail("ACCL1", 0).Count)
        Acc.UpdateClientType(AddRow(New dsAccount.ClientTypeDataTable, "qClientType", "ACT", "Description", "Trust"))
        Assert.Equal("Trust", Acc.GetClientTypebyClientType("ACT")(0)("Description"))
    End Sub

    <Fact>
    Public Sub AccountsAndCategoriesAreSavedAndFound()
        Acc.UpdateClientSdf(AddRow(New dsAccount.ClientSdfDataTable, "qClientCode", "ACCL2", "Surname", "Lim"))
        ' The account points at the client saved on the line before; OriAccCode, qCompanyID and
        ' both bank numbers give the look-ups and Utilities calls below known values to return.
        Acc.UpdateAccountSdf(AddRow(New dsAccount.AccountSdfDataTable, "qAccountCode", "ACA1", "qClientCode", "ACCL2", "OriAccCode", "AC-ORI-1",
                                    "qCompanyID", "UR01", "BankAccountNo", "AC-BANK-1", "DistBankAccNo1", "AC-DIST-1"))
        Dim account = Acc.GetAccountbyAccountCode("ACA1")
        Assert.Equal("ACCL2", account(0)("qClientCode"))
        Assert.Equal("ACA1", Acc.GetAccountbyOriAccountCode("AC-ORI-1")(0)("qAccountCode"))
        Assert.Contains(Acc.GetAccountSdfList(), Function(r) r("qAccountCode") = "ACA1")
        Assert.Contains(Acc.Getv_AccountClient(), Function(r) r("qAccountCode") = "ACA1" AndAlso r("BankAccountNo") = "AC-BANK-1")
        ' The fetched table is changed and sent back, so this save takes the update path for an
        ' existing row instead of adding one.
        account(0)("AccountName") = "Lim Joint"
        Acc.UpdateAccountSdf(account)
        Assert.Equal("Lim Joint", Acc.GetAccountbyAccountCode("ACA1")(0)("AccountName"))
        Acc.UpdateAccountSdfHst(AddRow(New dsAccount.AccountSdfHstDataTable, "qAccountCode", "ACA1", "AccountName", "Lim"))
        ' The history row is checked straight in the database, as no getter for it is used here.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM AccountSdfHst WHERE qAccountCode = @p0 AND AccountName = 'Lim'", "ACA1")))
        Acc.UpdateAccountCat(AddRow(New dsAccount.AccountCATSdfDataTable, "AccountCAT", "ACCAT", "Description", "Staff"))
        Assert.Equal("Staff", Acc.GetAccountCatbyAccountCat("ACCAT")(0)("Description"))
        Dim util = Service(Of IUtilitiesService)("UtilitiesService")
        Assert.Equal("UR01", util.GetAccountCompanyID("ACA1"))
        ' For a code with no account the company look-up gives "", while the bank look-up below
        ' gives "N/A".
        Assert.Equal("", util.GetAccountCompanyID("ACNONE"))
        ' With "DIST" the default bank number comes from DistBankAccNo1; with "" it comes from
        ' BankAccountNo.
        Assert.Equal("AC-DIST-1", util.GetDefBankAccNo("ACA1", "DIST"))
        Assert.Equal("AC-BANK-1", util.GetDefBankAccNo("ACA1", ""))
        Assert.Equal("N/A", util.GetDefBankAccNo("ACNONE", ""))
    End Sub

    ' UpdateAccountSdf: a new code already stored gets the first free suffix "0001".."9999" on the code sent.
    <Fact>
    Public Sub NewAccountCodeTakenGetsTheFirstFreeSuffix()
        ' The same code is sent three times as a new row: the first save stores ACSFX as sent, the
        ' second finds it taken and stores ACSFX0001, the third finds both taken and stores
        ' ACSFX0002.
        For Each name In {"First", "Second", "Third"}
            Acc.UpdateAccountSdf(AddRow(New dsAccount.AccountSdfDataTable, "qAccountCode", "ACSFX", "AccountName", name))
        Next
        Assert.Equal("First", Acc.GetAccountbyAccountCode("ACSFX")(0)("AccountName"))
        Assert.Equal("Second", Acc.GetAccountbyAccountCode("ACSFX0001")(0)("AccountName"))
        Assert.Equal("Third", Acc.GetAccountbyAccountCode("ACSFX0002")(0)("AccountName"))
    End Sub

    <Fact>
    Public Sub BeneficiariesAreSavedAndFoundByClientAndFlag()
        ' Two beneficiary rows for one account in one table, one client with flag 1 and one with
        ' flag 0, so each look-up below must pick exactly one.
        Acc.UpdateAccountBeneficial(AddRow(AddRow(New dsAccount.AccountBeneficialSdfDataTable, "qAccountCode", "ACB1", "qClientCode", "ACCLB1", "BeneficialFlag", 1),
                                           "qAccountCode", "ACB1", "qClientCode", "ACCLB2", "BeneficialFlag", 0))
        Assert.Equal(0, CInt(Acc.GetAccountBeneficialbyAccountClient("ACB1", "ACCLB2").Single()("BeneficialFlag")))
        Assert.Equal("ACCLB1", Acc.GetAccountBeneficialbyAccountBeneficialFlag("ACB1", 1).Single()("qClientCode"))
        ' Account, client and flag must all match: the second client is found once with flag 0 and
        ' not at all with flag 1.
        Assert.Equal(1, Acc.GetAccountBeneficialbyAccountClientBeneficialFlag("ACB1", "ACCLB2", 0).Count)
        Assert.Equal(0, Acc.GetAccountBeneficialbyAccountClientBeneficialFlag("ACB1", "ACCLB2", 1).Count)
    End Sub

    <Fact>
    Public Sub ServiceLogGivesTheLatestCallAndAttachmentsAreKept()
        ' The older entry is only added to the table here; the next line adds the newer one and
        ' saves both rows together.
        Dim log = AddRow(New dsAccount.ClientViewDataTable, "qAccountCode", "ACS1", "ServiceDate", #3/1/2024#, "Caller", "Old")
        Acc.UpdateClientView(AddRow(log, "qAccountCode", "ACS1", "ServiceDate", #3/5/2024#, "Caller", "New", "Remarks", "call back"))
        Dim latest = Acc.GetClientViewbyAccountTop1orderbyServiceDate("ACS1")
        ' Both entries are stored, so Single proves the look-up returns one row, the one with the
        ' later ServiceDate.
        Assert.Equal("New", latest.Single()("Caller"))
        Acc.AccountSdfAttachments_Update(AddRow(New dsAccount.AccountSdf_AttachmentsDataTable, "qAccountCode", "ACS1", "FileName", "id.pdf", "FileData", New Byte() {37, 80, 68, 70}))
        ' The byte array comes back unchanged, so the column keeps binary data as sent.
        Assert.Equal(New Byte() {37, 80, 68, 70}, Acc.AccountSdfAttachments_Get("ACS1").Single()("FileData"))
    End Sub

    ' The audited saves write one [audit Wizard] row per added, changed or deleted row, under the caller and the adapter's table.
    <Fact>
    Public Sub BankAccountSaveIsAuditedUnderTheCaller()
        Acc.UpdateBankAccountSdf(AddRow(New dsAccount.BankAccountSdfDataTable, "qBankAccount", "AC-BA-1", "BankName", "AC Bank"))
        Dim bank = Acc.GetBankAccountsdfbyBankAcc("AC-BA-1")
        Assert.Equal("AC Bank", bank(0)("BankName"))
        bank(0)("BankName") = "AC Bank Bhd"
        Acc.UpdateBankAccountSdf(bank)
        bank = Acc.GetBankAccountsdfbyBankAcc("AC-BA-1")
        Assert.Equal("AC Bank Bhd", bank(0)("BankName"))
        ' Delete only marks the row as deleted; the delete reaches the database when the table
        ' goes back through the same save method.
        bank(0).Delete()
        Acc.UpdateBankAccountSdf(bank)
        Assert.Equal(0, Acc.GetBankAccountsdfbyBankAcc("AC-BA-1").Count)
        ' One query checks every audited field: the caller 'admin' from Service's default, the
        ' table name, the method named in StatementQuery and the code inside the saved values;
        ' each action type must appear exactly once.
        Dim audit = "SELECT COUNT(*) FROM aaAAAAuditLog WHERE Category = 'Wizard' AND TableName = 'BankAccountSdf' AND UserID = 'admin' AND ActionType = @p0 AND StatementValues LIKE '%AC-BA-1%' AND StatementQuery = 'UpdateBankAccountSdf(v_DT)'"
        Assert.Equal(1, CInt(Sql(audit, "INSERT")))
        Assert.Equal(1, CInt(Sql(audit, "UPDATE")))
        Assert.Equal(1, CInt(Sql(audit, "DELETE")))
    End Sub

    <Fact>
    Public Sub FundsAndTheirCodesAreSavedAndFound()
        Acc.UpdateFundClass(AddRow(New dsAccount.FundClassSdfDataTable, "qFundClassCode", "ACFC", "Description", "AC class"))
        Acc.UpdateFundStructure(AddRow(New dsAccount.FundStructureSdfDataTable, "qFundStructure", "X", "Description", "AC structure"))
        Acc.UpdateFundType(AddRow(New dsAccount.FundTypeSdfDataTable, "qFundType", "X", "Description", "AC type"))
        Assert.Equal("AC class", Acc.GetFundClassSdfbyFundClass("ACFC")(0)("Description"))
        Assert.Equal("AC structure", Acc.GetFundStructurebyFundStructure("X")(0)("Description"))
        Assert.Equal("AC type", Acc.GetFundTypebyFundType("X")(0)("Description"))
        ' The fund uses the type code "X" saved just above and the company code that the Utilities
        ' look-up must return below.
        Acc.UpdateFundSdf(AddRow(New dsAccount.FundSdfDataTable, "qFundCode", "ACF1", "FundName", "AC Growth", "qCompanyID", "ACCO", "qFundType", "X", "MngFeeRate", 1.5))
        Assert.Equal("AC Growth", Acc.GetFundSdfbyFundCode("ACF1")(0)("FundName"))
        Assert.Equal("ACF1", Acc.GetFundSdfByCOID("ACCO").Single()("qFundCode"))
        ' The comparisons here compare the untyped column values with a string and with 1.5.
        Assert.Contains(Acc.GetFundSdf(), Function(f) f("qFundCode") = "ACF1" AndAlso f("MngFeeRate") = 1.5)
        Dim util = Service(Of IUtilitiesService)("UtilitiesService")
        Assert.Equal("ACCO", util.GetFundCompanyID("ACF1"))
        ' An unknown fund gives "" rather than an error.
        Assert.Equal("", util.GetFundCompanyID("ACNONE"))
    End Sub

    <Fact>
    Public Sub FundAndSwitchGroupsAreSavedAndFound()
        Acc.UpdateFundGrp(AddRow(New dsAccount.FundGrpSdfDataTable, "qFundGrpCode", "ACG1", "Description", "AC group"))
        Assert.Equal("AC group", Acc.GetFundGrpSdfbyFundGrpCode("ACG1")(0)("Description"))
        ' The group code is passed again as the second argument; it names the group whose stored
        ' assignments this save replaces.
        Acc.UpdateFundGrpAssign(AddRow(New dsAccount.FundGrpAssignSdfDataTable, "qFundGrpCode", "ACG1", "qFundCode", "ACF1"), "ACG1")
        Assert.Equal("ACF1", Acc.GetFundGrpAssignSdfbyFundGrpCode("ACG1").Single()("qFundCode"))
        Acc.UpdateSwitchGroupSdf(AddRow(New dsAccount.SwitchGroupSdfDataTable, "qSwitchGroup", "ACSW", "Description", "AC switch"))
        Assert.Equal("AC switch", Acc.GetSwitchGroupbyqSwitchGroup("ACSW")(0)("Description"))
        Assert.Contains(Acc.GetSwitchGroup(), Function(g) g("qSwitchGroup") = "ACSW")
    End Sub

    ' UpdateFundGrpAssign(table, group) replaces the group's stored assignments with the table's rows.
    <Fact>
    Public Sub FundGroupAssignmentReplacesTheGroupsRows()
        Acc.UpdateFundGrpAssign(AddRow(AddRow(New dsAccount.FundGrpAssignSdfDataTable, "qFundGrpCode", "ACG2", "qFundCode", "ACFA"), "qFundGrpCode", "ACG2", "qFundCode", "ACFB"), "ACG2")
        Acc.UpdateFundGrpAssign(AddRow(New dsAccount.FundGrpAssignSdfDataTable, "qFundGrpCode", "ACG2", "qFundCode", "ACFC"), "ACG2")
        ' The first call stored two funds and the second sent only a third; Single proves the
        ' first two were removed rather than kept beside it.
        Assert.Equal("ACFC", Acc.GetFundGrpAssignSdfbyFundGrpCode("ACG2").Single()("qFundCode"))
    End Sub

    <Fact>
    Public Sub CommissionCategoriesAndTrailerTypesAreSavedAndFound()
        Acc.UpdateFundComCategory(AddRow(New dsAccount.FundComCategorySdfDataTable, "qFundComCategory", "ACC", "Description", "AC category"))
        Assert.Equal("AC category", Acc.GetFundCommCatbyFundComCat("ACC")(0)("Description"))
        Acc.UpdateTrailerComType(AddRow(New dsAccount.TrailerComTypeSdfDataTable, "qTrailerComType", "ACTR", "Description", "AC trailer"))
        Assert.Equal("AC trailer", Acc.GetTrailerComTypebyType("ACTR")(0)("Description"))
    End Sub

    <Fact>
    Public Sub HoldingsComeFromTheTransactionsAndTheHistory()
        ' One insert text serves all three trades; only id, transaction code, date, units and cost
        ' vary, bound as @p0 to @p4.
        Dim insert = "INSERT INTO UnitTrn (qTranID, qTrnCode, qFundCode, qAccountCode, qAgentCode, AccDate, TranUnits, TransCost) VALUES (@p0, @p1, 'ACHF', 'ACHA', 'ACHG', @p2, @p3, @p4)"
        Sql(insert, "ACH-1", "UP", #12/1/2026#, 100D, 150D)
        Sql(insert, "ACH-2", "UR", #12/10/2026#, -40D, -60D)
        ' This purchase is dated far in the future, so the current holding must leave it out.
        Sql(insert, "ACH-3", "UP", #1/2/2099#, 10D, 20D)
        Dim today = Acc.GetTodayAccountbyFundHolding("ACHA", "ACHF", "ACHG").Single()
        ' Worked: units are 100 - 40 = 60 with the future row excluded; the expected TotalCost of
        ' 150 is the purchase's cost alone, while TotalValue 90 is 150 - 60.
        Assert.Equal(New Object() {60D, 150D, 90D}, {today("TotalUnit"), today("TotalCost"), today("TotalValue")})
        ' As of a day between the purchase and the redemption, with "%" for any agent, only the
        ' 100-unit purchase counts.
        Dim past = Service(Of IProcessingService)("ProcessingService").GetAccountByFundProcess("ACHF", "ACHA", "%", #12/5/2026#).Single()
        Assert.Equal(100D, CDec(past("TotalUnit")))
        Dim trn = Service(Of ITransactionService)("TransactionService")
        ' The detail list has no date cut-off here, so all three rows, the future one included,
        ' are returned.
        Assert.Equal(3, trn.GetDetailsByFundAccountAgent("ACHA", "ACHF", "ACHG").Count)
        Sql("INSERT INTO AccountByFundHst (qFundCode, qAccountCode, qAgentCode, qMasterID, CloseDate, Units, Cost, Value) VALUES ('ACHF', 'ACHA', 'ACHG', @p0, @p1, @p2, 1, 1)", "M1", #11/30/2026#, 5D)
        Sql("INSERT INTO AccountByFundHst (qFundCode, qAccountCode, qAgentCode, qMasterID, CloseDate, Units, Cost, Value) VALUES ('ACHF', 'ACHA', 'ACHG', @p0, @p1, @p2, 1, 1)", "M2", #11/30/2026#, 0D)
        ' Both history rows share one close date; the row with 0 units is left out and only M1
        ' remains.
        Assert.Equal("M1", trn.GetHoldingByFundAccountAgent("ACHF", "ACHA", "ACHG").Single()("qMasterID"))
        Dim hst = Acc.Getv_AccountbyFundHstbyHistoryDate(#11/29/2026#, #11/30/2026#)
        ' The history view names the account column AccountCode, not qAccountCode.
        Assert.Equal(5D, CDec(hst.Single(Function(h) h("AccountCode") = "ACHA")("Units")))
    End Sub

    <Fact>
    Public Sub EpfAccountsAndOrdersAreLoadedForTheUser()
        Acc.UpdateAccountSdf(AddRow(New dsAccount.AccountSdfDataTable, "qAccountCode", "ACEPF1", "EPFFlag", True))
        Acc.EPF_LoadAccount("ac-epf-user")
        ' Loading EPF accounts for a user leaves a history row for the flagged account stamped
        ' with that user as LastKeyInBy.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM AccountSdfHst WHERE qAccountCode = 'ACEPF1' AND LastKeyInBy = @p0", "ac-epf-user")))
        Sql("INSERT INTO UnitOrder (qOrderID, qFundCode, qAccountCode, EPFTransactionCode, Status, LastKeyInBy) VALUES ('ACO1', 'ACF1', 'ACEPF1', 'E01', 'N', @p0)", "ac-epf-user")
        ' The order row carries an EPF code, status 'N' and the same user, and the transaction
        ' load for that user finds exactly that row.
        Assert.Equal(1, Service(Of ITransactionService)("TransactionService").EPF_LoadTransaction("ac-epf-user").Count)
        Sql("INSERT INTO TransactionCodeSdf (qTrnCode, TrnDesc, EPFTrnCode, EPFTrnCodeRev, RunNoPrefix, LastKeyInDate, LastKeyInBy) VALUES ('ACE', 'AC EPF', 'E10', 'E90', 'AE', @p0, 'test')", Date.Now)
        Dim util = Service(Of IUtilitiesService)("UtilitiesService")
        ' Flag 0 gives EPFTrnCode, flag 1 gives the reversal code EPFTrnCodeRev, and an unknown
        ' transaction code gives "".
        Assert.Equal({"E10", "E90", ""}, {util.GetEPFTrnCode("ACE", 0), util.GetEPFTrnCode("ACE", 1), util.GetEPFTrnCode("ACNONE", 0)})
    End Sub
End Class
