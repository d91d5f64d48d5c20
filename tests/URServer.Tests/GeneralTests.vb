''' <summary>GeneralService's reference lists, charges quote, report catalogue and e-mails, through the running server.</summary>
<Collection("Server")>
Public Class GeneralTests
    ''' <summary>
    ''' Given by the shared Server collection fixture; it is used only for DataDir, where the
    ''' running server leaves the mail files that these tests read back.
    ''' </summary>
    Private ReadOnly Fixture As ServerFixture

    Public Sub New(fixture As ServerFixture)
        Me.Fixture = fixture
    End Sub

    Private Shared Function General() As IGeneralService
        Return Service(Of IGeneralService)("GeneralService")
    End Function

    ''' <summary>Adds one row per value array, in the table's column order.</summary>
    Private Shared Function Rows(Of T As DataTable)(dt As T, ParamArray values As Object()()) As T
        ' DataRowCollection.Add(Object()) matches values to columns by position, so each array
        ' must follow the typed table's column order. The same table is returned as T so it can go
        ' straight to an Update call.
        For Each v In values
            dt.Rows.Add(v)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Opens and disposes its own connection to the main database on every call; the tests use it
    ''' to seed rows the services then read, or to check rows they wrote.
    ''' </summary>
    Private Shared Sub Exec(sql As String)
        Using cn = FendarenCommon.GetConnection(), cmd As New SqlCommand(sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Scalar(sql As String) As Object
        Using cn = FendarenCommon.GetConnection(), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Polls every 500 ms for up to 40 seconds. If the value is never ready, the last value read is
    ''' returned instead of throwing, so the caller's assertion fails on that value. If the first
    ''' read is already ready, the loop does not sleep at all.
    ''' </summary>
    Private Shared Function WaitFor(Of T)(read As Func(Of T), ready As Func(Of T, Boolean)) As T
        Dim deadline = DateTime.Now.AddSeconds(40)
        Dim value = read()
        While Not ready(value) AndAlso DateTime.Now < deadline
            Threading.Thread.Sleep(500)
            value = read()
        End While
        Return value
    End Function

    <Fact>
    Public Sub ReferenceListsAreSavedAndFound()
        Dim svc = General()
        ' Each Update call saves a single row; the Get calls below read those rows back through
        ' the same service.
        svc.UpdateCounterParty(Rows(New dsGeneralSDF.CounterPartySdfDataTable, {"GENCP", "Gen Bank"}))
        svc.UpdateCurrency(Rows(New dsGeneralSDF.CurrencySdfDataTable, {"GUSD", "Gen dollar"}))
        svc.UpdateCurrencyRate(Rows(New dsGeneralSDF.aaAAACurrencyRateSdfDataTable, {#1/15/2026#, "GUSD", "MYR", 1, 4.25D}))
        svc.UpdateBenchmark(Rows(New dsGeneralSDF.BenchMarkSdfDataTable, {"GENBM", "Gen index"}))
        Assert.Equal("Gen Bank", svc.GetCounterPartybyCPCode("GENCP")(0)("CPName"))
        Assert.Equal("Gen dollar", svc.GetCurrencyByCode("GUSD")(0)("CurrencyDesc"))
        Assert.Equal(4.25D, CDec(svc.GetCurrRateByDateCommPriceCurr(#1/15/2026#, "GUSD", "MYR", 1)(0)("ExchangeRate")))
        ' The fourth argument is part of the lookup, so 2 finds nothing for the rate saved with 1.
        Assert.Equal(0, svc.GetCurrRateByDateCommPriceCurr(#1/15/2026#, "GUSD", "MYR", 2).Count)
        Assert.Equal("Gen index", svc.GetBenchmarkbyBenchmark("GENBM")(0)("BenchmarkDesc"))
        ' A save through the service under admin is expected to leave an INSERT audit row in the
        ' Wizard category; Scalar reads only the first matching row.
        Assert.Equal("INSERT", Scalar("SELECT ActionType FROM aaAAAAuditLog WHERE TableName = 'CounterPartySdf' AND UserID = 'admin' AND Category = 'Wizard'"))
    End Sub

    <Fact>
    Public Sub CampaignActiveForItsPeriodAndChargeCodeAndPlanSaved()
        Dim svc = General()
        svc.UpdateCampaignSdf(Rows(New dsGeneralSDF.CampaignSdfDataTable, {"GENCMP", "Gen promo", "GENF1", "GENA1", "", #1/1/2026#, #6/30/2026#, 0.01, 0.005}))
        Assert.Equal("Gen promo", svc.GetCampaignSdfbyCampaignCode("GENCMP")(0)("CampaignDesc"))
        ' The campaign runs from 1 Jan to 30 Jun 2026. 1 Mar falls inside it and returns the code;
        ' 1 Jul is after the end and gives "N/A".
        Assert.Equal("GENCMP", svc.GetActiveCampaignCode(#3/1/2026#, "GENF1", "", "GENA1", "GENACC1"))
        Assert.Equal("N/A", svc.GetActiveCampaignCode(#7/1/2026#, "GENF1", "", "GENA1", "GENACC1"))
        svc.UpdatePlanSdf(Rows(New dsGeneralSDF.PlanSdfDataTable, {"GENPL", "Gen plan"}))
        Assert.Equal("Gen plan", svc.GetPlanSdfbyPlanCode("GENPL")(0)("PlanDesc"))
        SaveChargeCode(svc)
        Assert.Equal(0.02, svc.GetChargeCodeSdfbyChargeCode("GENCC")(0).ChargeRate2)
    End Sub

    ''' <summary>GP basis: 2% above 5,000, 1% + 10 above 0.</summary>
    Private Shared Sub SaveChargeCode(svc As IGeneralService)
        ' Inserts GENCC only when it is missing, so each test that needs it can call this in any
        ' order without saving it twice.
        If svc.GetChargeCodeSdfbyChargeCode("GENCC").Count = 0 Then
            svc.UpdateChargeCode(Rows(New dsGeneralSDF.ChargeCodeSdfDataTable, {"GENCC", "GP", 1D, 5000D, 0D, 0D, 0.0, 0.02, 0.01, 0.0, 0D, 0D, 10D, 0D, 0D, 0D, "Gen charge"}))
        End If
    End Sub

    <Fact>
    Public Sub ChargesQuoteAndComplianceCheck()
        Dim svc = General()
        SaveChargeCode(svc)
        ' The category codes GF, GA and GCAT link the fund, agent and account to the chart row
        ' saved next. MinInitInvAmt 1000 is what the compliance check at the end tests against.
        Exec("INSERT INTO FundSdf (qFundCode, FundName, qFundComCategory, MinInitInvAmt) VALUES ('GENF2', 'Gen fund', 'GF', 1000);
              INSERT INTO AgentSdf (qAgentCode, AgentName, qAgencyCode, qAgentType, qSubAgentType, qAgentComCategory) VALUES ('GENA2', 'Gen agent', 'X', 'X', 'X', 'GA');
              INSERT INTO AccountSdf (qAccountCode, qClientCode, AccountCAT) VALUES ('GENACC2', 'GENC0', 'GCAT');
              INSERT INTO CampaignSdf (qCampaignCode, qFundCode, qAgentCode, StartDate, EndDate, CampaignUpfrontRate, CampaignCommRate) VALUES ('GENCMP2', 'GENF2', 'GENA2', '2026-01-01', '2026-12-31', 0.01, 0.005)")
        ' The chart row's rates and charge code are saved through the agent service.
        Service(Of IAgentService)("AgentService").UpdateCommChart(Rows(New dsAgent.CommChartSdfDataTable, {"GF", "GA", "GCAT", 0.0, "t", Nothing, 0.05, 0.01, "GENCC"}))
        ' On 10,000: upfront 5% = 500. GP commission above 5,000 is 2% = 200. The campaign rates
        ' 0.01 and 0.005 give 100, shown as -100, and 50.
        Dim quote = svc.GetUnitOrderChargesDetails("GENF2", "GENA2", 10000, "", "GENCMP2", "GENACC2", "B", 0, False)(0)
        Assert.Equal({500.0, 0.05, 200.0, 0.02, -100.0, 50.0}, {"UpFrontAmount", "UpfrontRate", "CommAmount", "CommRate", "CpgUpFrontAmt", "CpgCommAmt"}.Select(Function(c) CDbl(quote(c))))
        Assert.Equal("GENCC", quote("ChargeCode"))
        ' 1,000 falls in the lower GP band: 1% of 1,000 + 10 = 20.
        Dim small = svc.GetUnitOrderChargesDetails("GENF2", "GENA2", 1000, "", "", "GENACC2", "B", 0, False)(0)
        Assert.Equal(20.0, small("CommAmount"))
        ' For "S" with the passed rate 0.02 and the True flag, the upfront is 1,000 × 0.02 = 20
        ' and no commission is paid.
        Dim redeem = svc.GetUnitOrderChargesDetails("GENF2", "GENA2", 1000, "", "", "GENACC2", "S", 0.02, True)(0)
        Assert.Equal({20.0, 0.02, 0.0}, {"UpFrontAmount", "UpfrontRate", "CommAmount"}.Select(Function(c) CDbl(redeem(c))))
        ' An unknown fund finds no chart. The service reports this in the ErrMsg column of the
        ' first row instead of throwing.
        Assert.Equal("Commission Chart Not Found!", svc.GetUnitOrderChargesDetails("GENNONE", "GENA2", 1000, "", "", "GENACC2", "B", 0, False)(0)("ErrMsg"))
        ' 500 is below the 1,000 minimum initial investment seeded for GENF2, and the check
        ' reports a breach.
        Dim check = Service(Of ITransactionService)("TransactionService").ComplianceCheck("GENF2", "GENACC2", "GENA2", "UP", #3/1/2026#, 500D)
        Assert.Equal(1, check(0)("BreachFlag"))
    End Sub

    ''' <summary>IRR-style upfront (UpFrontCalcMethod 1); commission on the gross sales charge, capped at the maximum.</summary>
    <Fact>
    Public Sub IrrUpfrontAndCommissionOnSalesChargeCappedAtMaximum()
        Exec("INSERT INTO FundSdf (qFundCode, qFundComCategory, UpFrontCalcMethod) VALUES ('GENF3', 'GF3', 1);
              INSERT INTO AgentSdf (qAgentCode, AgentName, qAgencyCode, qAgentType, qSubAgentType, qAgentComCategory) VALUES ('GENA3', 'Gen agent', 'X', 'X', 'X', 'GA3');
              INSERT INTO AccountSdf (qAccountCode, qClientCode, AccountCAT) VALUES ('GENACC3', 'GENC0', 'GCAT3');
              INSERT INTO CommChartSdf (qFundComCategory, qAgentComCategory, AccountCAT, UpfrontRate, ChargeCode) VALUES ('GF3', 'GA3', 'GCAT3', 0.05, 'GENCC3');
              INSERT INTO ChargeCodeSdf (qChargeCode, CalcBasis, ChargeRate1, Maximum) VALUES ('GENCC3', 'GSC', 0.5, 100)")
        ' With calc method 1, the 10,500 includes the charge: 10,500 / 1.05 = 10,000, and 5% of
        ' that is 500. The commission is 0.5 × 500 = 250, capped at the 100 maximum.
        Dim quote = General().GetUnitOrderChargesDetails("GENF3", "GENA3", 10500, "", "", "GENACC3", "B", 0, False)(0)
        Assert.Equal({500.0, 100.0}, {"UpFrontAmount", "CommAmount"}.Select(Function(c) CDbl(quote(c))))
    End Sub

    <Fact>
    Public Sub AttributesSavedAndFound()
        Dim svc = General()
        svc.UpdateAttributeCode(Rows(New dsGeneralSDF.AttributeCodeSdfDataTable, {"GENAT", "Gen attribute"}))
        svc.UpdateAttribute(Rows(New dsGeneralSDF.AttributeSdfDataTable, {"GENAT", "V1", "Value one"}))
        Assert.Equal("Gen attribute", svc.GetDataByAttributeCode("GENAT")(0)("AttributeCodeDesc"))
        Assert.Equal("Value one", svc.GetDataByAttriCodeByAttri("GENAT", "V1")(0)("AttributeDesc"))
    End Sub

    <Fact>
    Public Sub ReportCatalogueAndReportLogon()
        Dim svc = General()
        svc.UpdateReportWizardSdf(Rows(New dsGeneralSDF.ReportWizardSdfDataTable, {"GENR1", "GENG", "Gen report", "gen.rpt", "GEN", 1}, {"GENR2", "GENG-SUB", "Gen sub", "sub.rpt", "GEN", 2}))
        ' The tree view by GENG also returns GENR2 in group GENG-SUB, while the lookup by group
        ' returns only the exact match.
        Assert.Equal({"GENR1", "GENR2"}, svc.GetReportTreeView("GENG").Select(Function(r) r.qRepID))
        Assert.Equal("GENR1", svc.GetReportWizardbyRepGrp("GENG").Single().qRepID)
        Assert.Equal("GENG-SUB", svc.GetReportWizardbyRepID("GENR2")(0)("qRepGrp"))
        Assert.Contains(svc.GetReportList(), Function(r) r.qRepID = "GENR2")
        ' The reporting service's connection string has to name the UNITREG catalog.
        Assert.Contains("Initial Catalog=UNITREG", Service(Of IReportingService)("ReportingService").GetConnectionInfo())
    End Sub

    <Fact>
    Public Sub EmailSettingsAndBodyTemplate()
        Dim svc = General()
        Assert.Equal("localhost", svc.GetEmailSettingbyID("DEFAULT")(0).EmailHost)
        svc.UpdateEmailSetting(Rows(New dsGeneralSDF._EmailSettingDataTable, {"GENSET", "gen@localhost", "gen", "", "mail.example", 25}))
        ' Two settings are expected: the seeded DEFAULT plus the GENSET saved above.
        Assert.Equal(2, svc.GetEmailSetting().Count)
        Assert.Equal(25, svc.GetEmailSettingbyID("GENSET")(0).EmailPort)
        ' Whatever template is used, the test requires both passed texts in the body and no
        ' {Description} placeholder left in it.
        Dim body = svc.PopulateEmailBody("", "Your statement is attached.", "Registry team")
        Assert.Contains("Your statement is attached.", body)
        Assert.Contains("Registry team", body)
        Assert.DoesNotContain("{Description}", body)
    End Sub

    Private Function SmtpMails() As String()
        Dim folder = Path.Combine(Fixture.DataDir, "smtp")
        ' Reads every .eml file the server wrote under DataDir\smtp. It returns an empty array
        ' while the folder does not exist yet, so callers fail on content rather than on a missing
        ' directory.
        Return If(Directory.Exists(folder), Directory.GetFiles(folder, "*.eml").Select(Function(f) File.ReadAllText(f)).ToArray(), {})
    End Function

    <Fact>
    Public Sub OneMailGoesOutThroughSmtp()
        Dim svc = General()
        ' The semicolon-separated To list must become two envelope recipients, and the
        ' attachment's bytes and file name must reach the written mail.
        svc.SendMailWithAttachments("localhost", "registry", "StandIn1", "registry@localhost", 2525, "one@example.com;two@example.com", "", "Smtp notice", "Hello", Encoding.ASCII.GetBytes("attached"), "notice.txt", Nothing)
        Dim mail = SmtpMails().Single(Function(m) m.Contains("Smtp notice"))
        Assert.Contains("X-Envelope-To: <one@example.com>, <two@example.com>", mail)
        Assert.Contains("notice.txt", mail)
        ' A wrong credential fails on the server and reaches the client as a FaultException;
        ' ThrowsAny also accepts types derived from it.
        Assert.ThrowsAny(Of FaultException)(Sub() svc.SendMailWithAttachments("localhost", "registry", "wrong", "registry@localhost", 2525, "one@example.com", "", "Smtp refused", "Hello"))
    End Sub

    Private Shared Sub AddClients(ParamArray codes As String())
        For Each c In codes
            ' The account code is the client code plus "A", and OriAccCode is "ORI-" plus the
            ' client code. That ORI value is what the {AccountNumber} subject and the PDF name
            ' show later.
            Exec($"INSERT INTO ClientSdf (qClientCode, Surname, Firstname, TContactPerson, Signature) VALUES ('{c}', 'Lee', 'Ann', '', 0x00);
                   INSERT INTO AccountSdf (qAccountCode, qClientCode, OriAccCode) VALUES ('{c}A', '{c}', 'ORI-{c}')")
        Next
    End Sub

    Private Shared Function Mail(client As String, address As String) As ClientEmailContent
        ' The placeholders are filled from the client rows: "Dear {FirstName} {Surname}" becomes
        ' "Dear Ann Lee", and the subject becomes "Statement ORI-<code>".
        Return New ClientEmailContent With {.clientCode = client, .emailAddress = address, .emailCc = "", .emailSubject = "Statement {AccountNumber}",
            .emailBody = "Dear {FirstName} {Surname}", .attachmentPassword = "pw", .userId = "admin",
            .reportParams = {New ClientEmailParameter With {.key = "Account", .value = client}}}
    End Function

    Private Function Logged(client As String) As dsGeneralSDF._EmailNotificationDataTable
        ' The log row may appear after the send call returns, so this waits until today's
        ' AccountStatement log for the client has at least one row.
        Return WaitFor(Function() General().Email_GetLog(Date.Today, Date.Today, client, "AccountStatement", ""), Function(t) t.Count > 0)
    End Function

    Private Function Report() As String
        ' Writes a small file at DataDir\Statement.rpt, replacing any earlier one, and returns its
        ' path for the send call.
        Dim file = Path.Combine(Fixture.DataDir, "Statement.rpt")
        IO.File.WriteAllText(file, "report")
        Return file
    End Function

    <Fact>
    Public Sub ClientStatementsGoOutEncryptedAndAClientWithoutAddressIsLogged()
        AddClients("GENC1", "GENC2", "GENC3")
        Dim terms As New FileUploadContent With {.fileName = "terms.txt", .fileByte = Encoding.ASCII.GetBytes("terms")}
        ' GENC3 has an empty address. terms.txt goes with every mail next to each client's report.
        General().SendMailListWithGenerateCrystalReport(Report(), "Statement", {Mail("GENC1", "ann@example.com"), Mail("GENC2", "bob@example.com"), Mail("GENC3", "")}, {terms})
        For Each c In {"GENC1", "GENC2"}
            Dim row = Logged(c).Single()
            Assert.Equal("S", row.Status)
            Assert.Equal("Statement ORI-" & c, row.EmailSubject)
            ' "/Encrypt" in the logged attachment means the PDF was written with encryption, here
            ' from the "pw" attachment password.
            Assert.Contains("/Encrypt", Encoding.ASCII.GetString(row.Attachment))
            Assert.Contains(SmtpMails(), Function(m) m.Contains("Statement - ORI-" & c & ".pdf") AndAlso m.Contains("terms.txt") AndAlso m.Contains("Dear Ann Lee"))
        Next
        ' The client with no address is still logged, with status F and a reason.
        Dim failed = Logged("GENC3").Single()
        Assert.Equal("F", failed.Status)
        Assert.False(String.IsNullOrEmpty(failed.StatusReason))
        ' Filtering on status F must leave out the sent GENC1 row; in this log, qFundCode is what
        ' gets compared with the client code.
        Assert.DoesNotContain(General().Email_GetLog(Date.Today, Date.Today, "", "AccountStatement", "F"), Function(r) r.qFundCode = "GENC1")
    End Sub

    <Fact>
    Public Sub SendGridMailIsLoggedPendingAndRefreshedToSent()
        AddClients("GENC4")
        Dim svc = General()
        Dim setting = svc.GetEmailSettingbyID("DEFAULT")
        ' With the DEFAULT host changed from localhost, the send follows the other path: status P
        ' and a JSON body under DataDir\webapi named by MsgId. Finally restores localhost so later
        ' tests send through SMTP again.
        setting(0).EmailHost = "smtp.sendgrid.net"
        svc.UpdateEmailSetting(setting)
        Try
            Dim m = Mail("GENC4", "dan@example.com")
            ' "N/A" must be dropped, dan, who is already the To address, must appear only once,
            ' and eve is kept.
            m.emailCc = "N/A;dan@example.com;eve@example.com"
            svc.SendMailListWithGenerateCrystalReport(Report(), "Statement", {m})
            Dim row = Logged("GENC4").Single()
            Assert.Equal("P", row.Status)
            Dim sent = File.ReadAllText(Path.Combine(Fixture.DataDir, "webapi", row.MsgId & ".json"))
            Assert.Contains("eve@example.com", sent)
            Assert.DoesNotContain("""N/A""", sent) ' as a quoted address; the base64 attachment may hold the letters
            Assert.Equal(1, Text.RegularExpressions.Regex.Matches(sent, "dan@example.com").Count)
        Finally
            setting = svc.GetEmailSettingbyID("DEFAULT")
            setting(0).EmailHost = "localhost"
            svc.UpdateEmailSetting(setting)
        End Try
        ' Runs after the host is restored; the refresh is expected to move the pending row to S.
        svc.Email_RefreshEmailStatus("GENC4", "AccountStatement", Date.Today, Date.Today)
        Assert.Equal("S", svc.Email_GetLog(Date.Today, Date.Today, "GENC4", "", "").Single().Status)
    End Sub
End Class
