-- UNITREG: the project's own database (schema and seed rows), in T-SQL.
-- Built by the SQL Server stand-in (stubs/SqlServer) into its SQLite file when that is missing; keep to the
-- T-SQL subset the stand-in understands (README, "SQL Server stand-in"). Batches are separated by GO lines.
-- Each dataset adds its own section, headed "-- ==== <dataset name> ====", with its tables, views,
-- procedures and seed rows.

-- ==== (datasets add their sections below) ====

-- ==== dsGeneralSDF ====
-- Tables, procedures and seed rows behind the dsGeneralSDF TableAdapters. Tables of other sections that
-- these procedures and adapters read (not created here): ClosingDateHst, aaAAARunningNoPrefSdf,
-- aaAAAHolidaySdf, aaAAACommonHolidaySdf, RoleReportPermission, UserRole (dsCISecurity, dsCommonSdf),
-- CommChartSdf, AgentSdf (dsAgent), FundSdf, AccountSdf (dsAccount).
CREATE TABLE dbo.CounterPartySdf (
    qCPCode nvarchar(20) NOT NULL PRIMARY KEY,
    CPName nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
CREATE TABLE dbo.CurrencySdf (
    qCurrencyCode nvarchar(10) NOT NULL PRIMARY KEY,
    CurrencyDesc nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
-- One rate per date, commission currency, price currency and FX source.
CREATE TABLE dbo.aaAAACurrencyRateSdf (
    CurrDate datetime NOT NULL,
    qCommCurrency nvarchar(10) NOT NULL,
    qPriceCurrency nvarchar(10) NOT NULL,
    FXSource int NOT NULL,
    ExchangeRate decimal(24,10) NOT NULL DEFAULT (0),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL,
    CONSTRAINT PK_aaAAACurrencyRateSdf PRIMARY KEY (CurrDate, qCommCurrency, qPriceCurrency, FXSource)
)
GO
CREATE TABLE dbo.BenchMarkSdf (
    qBenchmark nvarchar(20) NOT NULL PRIMARY KEY,
    BenchmarkDesc nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
-- A campaign runs from StartDate to EndDate for one fund and agent, for every account when qAccountCode
-- is blank; its rates are added to the commission chart's in sp_GetCommisionChargesRate.
CREATE TABLE dbo.CampaignSdf (
    qCampaignCode nvarchar(20) NOT NULL PRIMARY KEY,
    CampaignDesc nvarchar(100) NOT NULL DEFAULT (''),
    qFundCode nvarchar(18) NOT NULL,
    qAgentCode nvarchar(20) NOT NULL,
    qAccountCode nvarchar(20) NULL,
    StartDate datetime NOT NULL,
    EndDate datetime NOT NULL,
    CampaignUpfrontRate float NOT NULL DEFAULT (0),
    CampaignCommRate float NOT NULL DEFAULT (0),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
-- Commission charge: CalcBasis GP (gross proceeds), GSC or NSC (gross or net sales charge); rate and fixed
-- amount 1 apply when ThresholdAmt1 is 0, otherwise the first of thresholds 2, 3, 4 the amount exceeds.
CREATE TABLE dbo.ChargeCodeSdf (
    qChargeCode nvarchar(20) NOT NULL PRIMARY KEY,
    ChargeDesc nvarchar(100) NOT NULL DEFAULT (''),
    CalcBasis nvarchar(10) NOT NULL DEFAULT ('GP'),
    ThresholdAmt1 decimal(18,2) NOT NULL DEFAULT (0),
    ThresholdAmt2 decimal(18,2) NOT NULL DEFAULT (0),
    ThresholdAmt3 decimal(18,2) NOT NULL DEFAULT (0),
    ThresholdAmt4 decimal(18,2) NOT NULL DEFAULT (0),
    ChargeRate1 float NOT NULL DEFAULT (0),
    ChargeRate2 float NOT NULL DEFAULT (0),
    ChargeRate3 float NOT NULL DEFAULT (0),
    ChargeRate4 float NOT NULL DEFAULT (0),
    FixAmt1 decimal(18,2) NOT NULL DEFAULT (0),
    FixAmt2 decimal(18,2) NOT NULL DEFAULT (0),
    FixAmt3 decimal(18,2) NOT NULL DEFAULT (0),
    FixAmt4 decimal(18,2) NOT NULL DEFAULT (0),
    Maximum decimal(18,2) NOT NULL DEFAULT (0),
    Minimum decimal(18,2) NOT NULL DEFAULT (0),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
CREATE TABLE dbo.PlanSdf (
    qPlanCode nvarchar(20) NOT NULL PRIMARY KEY,
    PlanDesc nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
-- Reports by group (qRepGrp; a sub-group's name starts with its parent's) and type.
CREATE TABLE dbo.ReportWizardSdf (
    qRepID nvarchar(20) NOT NULL PRIMARY KEY,
    qRepGrp nvarchar(50) NOT NULL DEFAULT (''),
    RepName nvarchar(100) NOT NULL DEFAULT (''),
    RepFileName nvarchar(255) NOT NULL DEFAULT (''),
    ReportType nvarchar(50) NOT NULL DEFAULT (''),
    SeqNo int NOT NULL DEFAULT (0),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
-- Outgoing mail account; EmailPassword is encrypted with the key EmailUser (GeneralService.DecryptString).
-- EmailHost smtp.sendgrid.net sends through the SendGrid API, any other host through SMTP.
CREATE TABLE dbo._EmailSetting (
    qEmailSettingID nvarchar(20) NOT NULL PRIMARY KEY,
    EmailAddress nvarchar(100) NOT NULL DEFAULT (''),
    EmailUser nvarchar(100) NOT NULL DEFAULT (''),
    EmailPassword nvarchar(255) NOT NULL DEFAULT (''),
    EmailHost nvarchar(100) NOT NULL DEFAULT (''),
    EmailPort int NOT NULL DEFAULT (25),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
CREATE TABLE dbo.AttributeCodeSdf (
    qAttributeCode nvarchar(20) NOT NULL PRIMARY KEY,
    AttributeCodeDesc nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL
)
GO
CREATE TABLE dbo.AttributeSdf (
    qAttributeCode nvarchar(20) NOT NULL,
    qAttribute nvarchar(50) NOT NULL,
    AttributeDesc nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL,
    CONSTRAINT PK_AttributeSdf PRIMARY KEY (qAttributeCode, qAttribute)
)
GO
-- One row per mail sent with a report attachment: Status P (pending), S (sent) or F (failed), then the
-- SendGrid event; qFundCode holds the client code.
CREATE TABLE dbo._EmailNotification (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    GroupIdentifier uniqueidentifier NOT NULL,
    EmailTo nvarchar(max) NOT NULL DEFAULT (''),
    EmailCc nvarchar(max) NULL,
    EmailSubject nvarchar(max) NULL,
    EmailBody nvarchar(max) NULL,
    Status nvarchar(20) NOT NULL DEFAULT ('P'),
    StatusReason nvarchar(max) NULL,
    MsgId nvarchar(100) NULL,
    LastKeyInDate datetime NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    ReportType nvarchar(50) NULL,
    qFundCode nvarchar(20) NULL,
    Attachment varbinary(max) NULL
)
GO
-- Upload folders by file option (UtilitiesService.UploadFile) and the files uploaded.
CREATE TABLE dbo.aaAAAFileUploadOptionSdf (
    qOptionCode nvarchar(20) NOT NULL PRIMARY KEY,
    OptionDesc nvarchar(100) NOT NULL DEFAULT (''),
    UploadPath nvarchar(255) NOT NULL
)
GO
-- One upload folder, so that UtilitiesService.UploadFile has somewhere to put files (FileOption "DEFAULT").
INSERT INTO aaAAAFileUploadOptionSdf (qOptionCode, OptionDesc, UploadPath) VALUES ('DEFAULT', 'Uploaded files', '/tmp/urserver/Upload')
GO
CREATE TABLE dbo.aaAAAFileUploadHst (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    qOptionCode nvarchar(20) NOT NULL,
    FilePath nvarchar(255) NOT NULL,
    UploadBy nvarchar(50) NULL,
    UploadDate datetime NOT NULL
)
GO
-- The business date @Interval steps (+1 or -1) from @BizDate. MONTHLY: the month end @Interval months
-- away. Otherwise the first of the next 15 days in that direction that is no Saturday or Sunday (unless
-- @IncludeWeekend = 1) and no public holiday or common holiday (day and month, "ddMM") of @CountryID.
CREATE PROCEDURE dbo.sp_GetBizDate
    @BizDate datetime,
    @Interval int,
    @CountryID nvarchar(10),
    @ProcessType nvarchar(10),
    @CompanyID nvarchar(20),
    @IncludeWeekend int = 0
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 CAST(CASE WHEN @ProcessType = 'MONTHLY' THEN EOMONTH(DATEADD(month, @Interval, @BizDate))
                           ELSE DATEADD(day, CAST(n.Item AS int) * @Interval, @BizDate) END AS datetime) AS BusinessDate
    FROM dbo.fn_GetListArray('1,2,3,4,5,6,7,8,9,10,11,12,13,14,15') n
    WHERE @ProcessType = 'MONTHLY'
       OR ((@IncludeWeekend = 1 OR DATEPART(weekday, DATEADD(day, CAST(n.Item AS int) * @Interval, @BizDate)) NOT IN (1, 7))
           AND NOT EXISTS (SELECT 1 FROM aaAAAHolidaySdf h
                           WHERE h.qCountryID = @CountryID
                             AND h.HolidayDate = DATEADD(day, CAST(n.Item AS int) * @Interval, @BizDate))
           AND NOT EXISTS (SELECT 1 FROM aaAAACommonHolidaySdf c
                           WHERE c.qCountryID = @CountryID
                             AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(DATEADD(day, CAST(n.Item AS int) * @Interval, @BizDate))), 2),
                                                           RIGHT(CONCAT('0', MONTH(DATEADD(day, CAST(n.Item AS int) * @Interval, @BizDate))), 2))))
    ORDER BY CAST(n.Item AS int)
END
GO
-- The upfront and redemption rates and charge code of the commission chart row for the fund's, agent's
-- and account's commission categories, with the campaign's upfront and commission rates (0 without one).
-- No row when the chart has none (ClassChargesCalc reports "Commission Chart Not Found!").
CREATE PROCEDURE dbo.sp_GetCommisionChargesRate
    @FundCode nvarchar(18),
    @AgentCode nvarchar(20),
    @AccountCode nvarchar(20),
    @CampaignCode nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 CAST(cc.UpfrontRate AS float) AS UpfrontRate,
           CAST(ISNULL((SELECT cp.CampaignUpfrontRate FROM CampaignSdf cp WHERE cp.qCampaignCode = @CampaignCode), 0) AS float) AS CampaignUpfrontRate,
           CAST(ISNULL((SELECT cp.CampaignCommRate FROM CampaignSdf cp WHERE cp.qCampaignCode = @CampaignCode), 0) AS float) AS CampaignCommRate,
           CAST(cc.RedeemRate AS float) AS RedeemRate,
           CAST(cc.ChargeCode AS nvarchar(20)) AS ChargeCode,
           CAST('' AS nvarchar(255)) AS ErrMsg
    FROM CommChartSdf cc
        JOIN FundSdf f ON f.qFundComCategory = cc.qFundComCategory
        JOIN AgentSdf a ON a.qAgentComCategory = cc.qAgentComCategory
        JOIN AccountSdf ac ON ac.AccountCAT = cc.AccountCAT
    WHERE f.qFundCode = @FundCode AND a.qAgentCode = @AgentCode AND ac.qAccountCode = @AccountCode
END
GO
-- The reports of one type that any role of the user may open.
CREATE PROCEDURE dbo.RoleReportPermission_GetByUser
    @UserId nvarchar(50),
    @ReportType nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    SELECT r.* FROM ReportWizardSdf r
    WHERE r.ReportType = @ReportType
      AND r.qRepID IN (SELECT p.qRepID FROM RoleReportPermission p
                           JOIN UserRole u ON u.qRole = p.qRole
                       WHERE u.qUserID = @UserId AND p.Allow = 1)
    ORDER BY r.qRepGrp, r.SeqNo
END
GO
-- The mails keyed in from @StartDate to the end of @EndDate; a blank or NULL account (client code), report
-- type or status selects all.
CREATE PROCEDURE dbo.Email_GetLog
    @StartDate datetime,
    @EndDate datetime,
    @qAccountCode nvarchar(20),
    @ReportType nvarchar(50),
    @Status nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM _EmailNotification
    WHERE LastKeyInDate >= @StartDate AND LastKeyInDate < DATEADD(day, 1, @EndDate)
      AND (ISNULL(@qAccountCode, '') = '' OR qFundCode = @qAccountCode)
      AND (ISNULL(@ReportType, '') = '' OR ReportType = @ReportType)
      AND (ISNULL(@Status, '') = '' OR Status = @Status)
    ORDER BY LastKeyInDate
END
GO
-- The mail account: the SMTP stand-in on this machine (stubs/Smtp, as the start runs it). EmailPassword is its
-- password, AES-encrypted as GeneralService.DecryptString reads it (key: EmailUser).
INSERT INTO _EmailSetting (qEmailSettingID, EmailAddress, EmailUser, EmailPassword, EmailHost, EmailPort) VALUES
    ('DEFAULT', 'registry@localhost', 'registry', 'DFaxc3qRro8WiXCDnPqMmQ==', 'localhost', 2525)
GO

-- ==== dsAgent ====
-- Agents and agencies, their types and commission categories, the commission, override and trailer
-- set-up, the month-end agent history (account, override, AUM, trailer) and the agent payment
-- statements. Tables of other sections read here: UnitTrn, UnitPricesTrn, AccountSdf, FundSdf,
-- AccountCATSdf, FundComCategorySdf, ClosingDateHst.

CREATE TABLE dbo.AgentSdf (
    qAgentCode nvarchar(15) NOT NULL PRIMARY KEY,
    AgentName nvarchar(50) NOT NULL,
    qAgencyCode nvarchar(15) NOT NULL,
    qAgentType nvarchar(15) NOT NULL,
    qSubAgentType nvarchar(15) NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    Rank int NOT NULL DEFAULT (0),
    qMasterAgentCode nvarchar(15) NULL,
    Status nvarchar(2) NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.AgentSdfHst (
    Id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ActionDate datetime NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    AgentName nvarchar(50) NOT NULL,
    qAgencyCode nvarchar(15) NOT NULL,
    qAgentType nvarchar(15) NOT NULL,
    qSubAgentType nvarchar(15) NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    Rank int NOT NULL DEFAULT (0),
    qMasterAgentCode nvarchar(15) NULL,
    Status nvarchar(2) NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.AgencySdf (
    qAgencyCode nvarchar(15) NOT NULL PRIMARY KEY,
    AgencyName nvarchar(50) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.AgentComCategorySdf (
    qAgentComCategory nvarchar(15) NOT NULL PRIMARY KEY,
    Description nvarchar(100) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.AgentTypeSdf (
    qAgentType nvarchar(15) NOT NULL PRIMARY KEY,
    Description nvarchar(100) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.SubAgentTypeSdf (
    qSubAgentType nvarchar(15) NOT NULL PRIMARY KEY,
    Description nvarchar(100) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

-- Commission rate (percent of the gross proceed) by fund, agent and account category.
CREATE TABLE dbo.CommChartSdf (
    qFundComCategory nvarchar(15) NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    AccountCAT nvarchar(8) NOT NULL,
    CommRate float NOT NULL DEFAULT (0),
    UpfrontRate float NOT NULL DEFAULT (0),
    RedeemRate float NOT NULL DEFAULT (0),
    ChargeCode nvarchar(20) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_CommChartSdf PRIMARY KEY (qFundComCategory, qAgentComCategory, AccountCAT)
)
GO

-- Override rate (percent of the sub-agent's sales) that a master agent of one rank earns on a
-- sub-agent of another rank.
CREATE TABLE dbo.CommRelationshipSdf (
    MstRank int NOT NULL,
    SubRank int NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    OverrideRate float NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_CommRelationshipSdf PRIMARY KEY (MstRank, SubRank, qAgentComCategory)
)
GO

CREATE TABLE dbo.AgentGroupSdf (
    qAgentGrpCode nvarchar(15) NOT NULL PRIMARY KEY,
    Description nvarchar(100) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE TABLE dbo.AgentGroupAssignSdf (
    qAgentGrpCode nvarchar(15) NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_AgentGroupAssignSdf PRIMARY KEY (qAgentGrpCode, qAgentCode)
)
GO

-- Yearly trailer rate (percent of AUM) of an agent group for one fund; it comes before TrailerCommSdf.
CREATE TABLE dbo.AgentFundTrailerSdf (
    qAgentGrpCode nvarchar(15) NOT NULL,
    qFundCode nvarchar(15) NOT NULL,
    TrailerRate float NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_AgentFundTrailerSdf PRIMARY KEY (qAgentGrpCode, qFundCode)
)
GO

-- Yearly trailer rate (percent of AUM) by fund and agent category and agent rank, from its effective date.
CREATE TABLE dbo.TrailerCommSdf (
    qFundComCategory nvarchar(15) NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    Rank nvarchar(10) NOT NULL,
    EffectiveDate datetime NOT NULL,
    TrailerRate float NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_TrailerCommSdf PRIMARY KEY (qFundComCategory, qAgentComCategory, Rank, EffectiveDate)
)
GO

-- Master and sub-agent pairs as they stood at a date, with the override rate of the pair.
CREATE TABLE dbo.MasterAgentHst (
    HistDate datetime NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qSubAgentCode nvarchar(15) NOT NULL,
    MstRank int NOT NULL,
    SubRank int NOT NULL,
    qAgentComCategory nvarchar(15) NOT NULL,
    OverrideRate float NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL,
    CONSTRAINT PK_MasterAgentHst PRIMARY KEY (HistDate, qAgentCode, qSubAgentCode)
)
GO

-- Each agent's transactions of a closing period, with the commission they earned.
CREATE TABLE dbo.AgentAccountHst (
    CloseDate datetime NOT NULL,
    qTranID nvarchar(19) NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qAccountCode nvarchar(15) NOT NULL,
    qFundCode nvarchar(15) NOT NULL,
    qTrnCode nvarchar(5) NOT NULL,
    AccDate datetime NOT NULL,
    GrossProceed decimal(18,2) NOT NULL DEFAULT (0),
    CommAmt decimal(18,2) NOT NULL DEFAULT (0),
    CONSTRAINT PK_AgentAccountHst PRIMARY KEY (CloseDate, qTranID)
)
GO

-- A master agent's override on each sub-agent's purchases of a closing period.
CREATE TABLE dbo.AgentOverrideHst (
    CloseDate datetime NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qSubAgentCode nvarchar(15) NOT NULL,
    SalesAmt decimal(18,2) NOT NULL DEFAULT (0),
    OverrideRate float NOT NULL DEFAULT (0),
    OverrideAmt decimal(18,2) NOT NULL DEFAULT (0),
    CONSTRAINT PK_AgentOverrideHst PRIMARY KEY (CloseDate, qAgentCode, qSubAgentCode)
)
GO

-- Units and value held under each agent, account and fund at a closing date.
CREATE TABLE dbo.AgentAUMListing (
    CloseDate datetime NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qAccountCode nvarchar(15) NOT NULL,
    qFundCode nvarchar(15) NOT NULL,
    Units decimal(18,4) NOT NULL DEFAULT (0),
    Price float NOT NULL DEFAULT (0),
    AUM decimal(18,2) NOT NULL DEFAULT (0),
    CONSTRAINT PK_AgentAUMListing PRIMARY KEY (CloseDate, qAgentCode, qAccountCode, qFundCode)
)
GO

-- The month's trailer fee on each AUM line: AUM * yearly rate / 100 / 12.
CREATE TABLE dbo.AgentTrailerHst (
    CloseDate datetime NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qAccountCode nvarchar(15) NOT NULL,
    qFundCode nvarchar(15) NOT NULL,
    AUM decimal(18,2) NOT NULL DEFAULT (0),
    TrailerRate float NOT NULL DEFAULT (0),
    TrailerAmt decimal(18,2) NOT NULL DEFAULT (0),
    CONSTRAINT PK_AgentTrailerHst PRIMARY KEY (CloseDate, qAgentCode, qAccountCode, qFundCode)
)
GO

-- An agent's statement for a closing date: the balance brought forward (BF), the commission (COM),
-- override (OVR) and trailer (TRL) earned, payments (PMT, negative) and their reversals (REV).
-- The balance owed to the agent is the sum of Amount.
CREATE TABLE dbo.AgentPaymentTrn (
    qPaymentID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    qAgentCode nvarchar(15) NOT NULL,
    CloseDate datetime NOT NULL,
    TrnType nvarchar(3) NOT NULL,
    PaymentDate datetime NOT NULL,
    Amount decimal(18,2) NOT NULL DEFAULT (0),
    PaymentRef nvarchar(50) NULL,
    RevFlag bit NOT NULL DEFAULT (0),
    RevDate datetime NULL,
    LastKeyInBy nvarchar(50) NULL,
    LastKeyInDate datetime NULL
)
GO

CREATE VIEW dbo.v_AgentAccountHst AS
SELECT h.CloseDate, h.qTranID, h.qAgentCode, a.AgentName, h.qAccountCode, h.qFundCode, h.qTrnCode, h.AccDate,
       h.GrossProceed, h.CommAmt
FROM AgentAccountHst h
LEFT JOIN AgentSdf a ON a.qAgentCode = h.qAgentCode
GO

CREATE VIEW dbo.v_AgentOverrideHistory AS
SELECT o.CloseDate, o.qAgentCode, a.AgentName, o.qSubAgentCode, s.AgentName AS SubAgentName, o.SalesAmt,
       o.OverrideRate, o.OverrideAmt
FROM AgentOverrideHst o
LEFT JOIN AgentSdf a ON a.qAgentCode = o.qAgentCode
LEFT JOIN AgentSdf s ON s.qAgentCode = o.qSubAgentCode
GO

CREATE VIEW dbo.v_AgentTrailerHst AS
SELECT t.CloseDate, t.qAgentCode, a.AgentName, t.qAccountCode, t.qFundCode, t.AUM, t.TrailerRate, t.TrailerAmt
FROM AgentTrailerHst t
LEFT JOIN AgentSdf a ON a.qAgentCode = t.qAgentCode
GO

-- The agent (or every agent, with '%%') with the agents directly under it.
CREATE PROCEDURE dbo.spGetAgentListing
    @AgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT a.qAgentCode, a.AgentName, a.Rank, a.qMasterAgentCode, m.AgentName AS MasterAgentName, a.qAgencyCode,
           g.AgencyName, a.qAgentType, a.qSubAgentType, a.qAgentComCategory, a.Status
    FROM AgentSdf a
    LEFT JOIN AgentSdf m ON m.qAgentCode = a.qMasterAgentCode
    LEFT JOIN AgencySdf g ON g.qAgencyCode = a.qAgencyCode
    WHERE a.qAgentCode LIKE @AgentCode OR a.qMasterAgentCode LIKE @AgentCode
    ORDER BY a.Rank, a.qAgentCode
END
GO

CREATE PROCEDURE dbo.spGetAgentAccountCommSum
    @CloseDate datetime,
    @AgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT h.qAgentCode, h.qAccountCode, MAX(ac.AccountName) AS AccountName,
           CAST(SUM(h.GrossProceed) AS decimal(18,2)) AS GrossProceed, CAST(SUM(h.CommAmt) AS decimal(18,2)) AS CommAmt
    FROM AgentAccountHst h
    LEFT JOIN AccountSdf ac ON ac.qAccountCode = h.qAccountCode
    WHERE h.CloseDate = @CloseDate AND h.qAgentCode LIKE @AgentCode
    GROUP BY h.qAgentCode, h.qAccountCode
    ORDER BY h.qAgentCode, h.qAccountCode
END
GO

CREATE PROCEDURE dbo.spGetAgentAccountCommDetails
    @CloseDate datetime,
    @AgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT h.qAgentCode, h.qAccountCode, ac.AccountName, h.qFundCode, h.qTranID, h.qTrnCode, h.AccDate,
           h.GrossProceed, h.CommAmt
    FROM AgentAccountHst h
    LEFT JOIN AccountSdf ac ON ac.qAccountCode = h.qAccountCode
    WHERE h.CloseDate = @CloseDate AND h.qAgentCode LIKE @AgentCode
    ORDER BY h.qAgentCode, h.qAccountCode, h.AccDate, h.qTranID
END
GO

-- Deletes a commission category with the rates set for it.
CREATE PROCEDURE dbo.pDeleteAgentComCategorybyqAgentComCategory
    @qAgentComCategory nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM CommChartSdf WHERE qAgentComCategory = @qAgentComCategory
    DELETE FROM CommRelationshipSdf WHERE qAgentComCategory = @qAgentComCategory
    DELETE FROM TrailerCommSdf WHERE qAgentComCategory = @qAgentComCategory
    DELETE FROM AgentComCategorySdf WHERE qAgentComCategory = @qAgentComCategory
END
GO

-- Adds a commission chart line, at rate 0, for every fund, agent and account category that has none.
CREATE PROCEDURE dbo.spBulkCreateCommChart
    @User nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO CommChartSdf (qFundComCategory, qAgentComCategory, AccountCAT, CommRate, LastKeyInBy, LastKeyInDate)
    SELECT f.qFundComCategory, g.qAgentComCategory, c.AccountCAT, 0, @User, GETDATE()
    FROM FundComCategorySdf f
    JOIN AgentComCategorySdf g ON 1 = 1
    JOIN AccountCATSdf c ON 1 = 1
    WHERE NOT EXISTS (SELECT 1 FROM CommChartSdf x WHERE x.qFundComCategory = f.qFundComCategory
                      AND x.qAgentComCategory = g.qAgentComCategory AND x.AccountCAT = c.AccountCAT)
END
GO

-- Pairs each agent with its master agent at a date; pairs already there are kept as they are.
CREATE PROCEDURE dbo.spCreateAgentPair
    @HistDate datetime,
    @AgentComCategory nvarchar(15),
    @User nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO MasterAgentHst (HistDate, qAgentCode, qSubAgentCode, MstRank, SubRank, qAgentComCategory, OverrideRate,
                                LastKeyInBy, LastKeyInDate)
    SELECT @HistDate, m.qAgentCode, s.qAgentCode, m.Rank, s.Rank, s.qAgentComCategory, ISNULL(r.OverrideRate, 0), @User, GETDATE()
    FROM AgentSdf s
    JOIN AgentSdf m ON m.qAgentCode = s.qMasterAgentCode
    LEFT JOIN CommRelationshipSdf r ON r.MstRank = m.Rank AND r.SubRank = s.Rank AND r.qAgentComCategory = s.qAgentComCategory
    WHERE s.qAgentComCategory LIKE @AgentComCategory
      AND NOT EXISTS (SELECT 1 FROM MasterAgentHst x WHERE x.HistDate = @HistDate AND x.qAgentCode = m.qAgentCode
                      AND x.qSubAgentCode = s.qAgentCode)
END
GO

-- The period's transactions (after the last closing date, up to this one) with the commission on each.
CREATE PROCEDURE dbo.spGenerateAgentAccHst
    @CloseDate datetime,
    @LastCloseDate datetime,
    @AgentCode nvarchar(15),
    @FundCode nvarchar(15),
    @AccountCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AgentAccountHst
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode AND qFundCode LIKE @FundCode AND qAccountCode LIKE @AccountCode
    INSERT INTO AgentAccountHst (CloseDate, qTranID, qAgentCode, qAccountCode, qFundCode, qTrnCode, AccDate, GrossProceed, CommAmt)
    SELECT @CloseDate, t.qTranID, t.qAgentCode, t.qAccountCode, t.qFundCode, t.qTrnCode, t.AccDate, t.GrossProceed,
           t.BaseCommAmt + t.CpgCommAmt + t.CommAdj
    FROM UnitTrn t
    WHERE t.AccDate > @LastCloseDate AND t.AccDate <= @CloseDate
      AND t.qAgentCode LIKE @AgentCode AND t.qFundCode LIKE @FundCode AND t.qAccountCode LIKE @AccountCode
END
GO

-- Each master agent's override on its sub-agents' purchases (UP) of the period, at the pair's rate.
CREATE PROCEDURE dbo.spGenerateAgentOverrideHst
    @CloseDate datetime,
    @LastCloseDate datetime,
    @AgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AgentOverrideHst WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode
    INSERT INTO AgentOverrideHst (CloseDate, qAgentCode, qSubAgentCode, SalesAmt, OverrideRate, OverrideAmt)
    SELECT @CloseDate, p.qAgentCode, p.qSubAgentCode, SUM(h.GrossProceed), p.OverrideRate,
           ROUND(SUM(h.GrossProceed) * p.OverrideRate / 100, 2)
    FROM MasterAgentHst p
    JOIN AgentAccountHst h ON h.qAgentCode = p.qSubAgentCode AND h.CloseDate = @CloseDate AND h.qTrnCode = 'UP'
    WHERE p.HistDate = @CloseDate AND p.qAgentCode LIKE @AgentCode
    GROUP BY p.qAgentCode, p.qSubAgentCode, p.OverrideRate
END
GO

-- Units held under each agent, account and fund at the closing date, valued at the fund's last price.
CREATE PROCEDURE dbo.sp_GenerateAgentAUM
    @CloseDate datetime,
    @LastCloseDate datetime,
    @AgentCode nvarchar(15),
    @FundCode nvarchar(15),
    @AccountCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AgentAUMListing
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode AND qFundCode LIKE @FundCode AND qAccountCode LIKE @AccountCode
    INSERT INTO AgentAUMListing (CloseDate, qAgentCode, qAccountCode, qFundCode, Units, Price, AUM)
    SELECT @CloseDate, t.qAgentCode, t.qAccountCode, t.qFundCode, SUM(t.TranUnits), ISNULL(p.ValuePrice, 0),
           ROUND(SUM(t.TranUnits) * ISNULL(p.ValuePrice, 0), 2)
    FROM UnitTrn t
    LEFT JOIN UnitPricesTrn p ON p.qFundCode = t.qFundCode
         AND p.ValueDate = (SELECT MAX(p2.ValueDate) FROM UnitPricesTrn p2 WHERE p2.qFundCode = t.qFundCode AND p2.ValueDate <= @CloseDate)
    WHERE t.AccDate <= @CloseDate
      AND t.qAgentCode LIKE @AgentCode AND t.qFundCode LIKE @FundCode AND t.qAccountCode LIKE @AccountCode
    GROUP BY t.qAgentCode, t.qAccountCode, t.qFundCode, p.ValuePrice
    HAVING SUM(t.TranUnits) <> 0
END
GO

-- The month's trailer fee on each AUM line of the closing date. The rate is the agent group's rate for
-- the fund where there is one, else the TrailerCommSdf rate in force at the closing date.
CREATE PROCEDURE dbo.spGenerateAgentTrailerHst
    @CloseDate datetime,
    @LastCloseDate datetime,
    @AgentCode nvarchar(15),
    @FundCode nvarchar(15),
    @AccountCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AgentTrailerHst
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode AND qFundCode LIKE @FundCode AND qAccountCode LIKE @AccountCode
    INSERT INTO AgentTrailerHst (CloseDate, qAgentCode, qAccountCode, qFundCode, AUM, TrailerRate, TrailerAmt)
    SELECT u.CloseDate, u.qAgentCode, u.qAccountCode, u.qFundCode, u.AUM,
           ISNULL((SELECT MAX(tc.TrailerRate) FROM TrailerCommSdf tc
                   JOIN FundSdf f ON f.qFundComCategory = tc.qFundComCategory
                   JOIN AgentSdf a ON a.qAgentComCategory = tc.qAgentComCategory AND tc.Rank = CAST(a.Rank AS nvarchar(10))
                   WHERE f.qFundCode = u.qFundCode AND a.qAgentCode = u.qAgentCode
                     AND tc.EffectiveDate = (SELECT MAX(t2.EffectiveDate) FROM TrailerCommSdf t2
                                             WHERE t2.qFundComCategory = tc.qFundComCategory AND t2.qAgentComCategory = tc.qAgentComCategory
                                               AND t2.Rank = tc.Rank AND t2.EffectiveDate <= @CloseDate)), 0),
           0
    FROM AgentAUMListing u
    WHERE u.CloseDate = @CloseDate
      AND u.qAgentCode LIKE @AgentCode AND u.qFundCode LIKE @FundCode AND u.qAccountCode LIKE @AccountCode
    UPDATE AgentTrailerHst
    SET TrailerRate = (SELECT MAX(ft.TrailerRate) FROM AgentFundTrailerSdf ft
                       JOIN AgentGroupAssignSdf ga ON ga.qAgentGrpCode = ft.qAgentGrpCode
                       WHERE ga.qAgentCode = AgentTrailerHst.qAgentCode AND ft.qFundCode = AgentTrailerHst.qFundCode)
    WHERE CloseDate = @CloseDate
      AND qAgentCode LIKE @AgentCode AND qFundCode LIKE @FundCode AND qAccountCode LIKE @AccountCode
      AND EXISTS (SELECT 1 FROM AgentFundTrailerSdf ft
                  JOIN AgentGroupAssignSdf ga ON ga.qAgentGrpCode = ft.qAgentGrpCode
                  WHERE ga.qAgentCode = AgentTrailerHst.qAgentCode AND ft.qFundCode = AgentTrailerHst.qFundCode)
    UPDATE AgentTrailerHst
    SET TrailerAmt = ROUND(AUM * TrailerRate / 1200, 2)
    WHERE CloseDate = @CloseDate
      AND qAgentCode LIKE @AgentCode AND qFundCode LIKE @FundCode AND qAccountCode LIKE @AccountCode
END
GO

-- Opens each agent's statement for the closing date: the balance of the last closing date's statement
-- brought forward, and the commission, override and trailer earned in the period. Running it again
-- replaces these lines and keeps the payments.
CREATE PROCEDURE dbo.spRollAgentPayment
    @CloseDate datetime,
    @LastCloseDate datetime,
    @AgentCode nvarchar(15),
    @User nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AgentPaymentTrn
    WHERE CloseDate = @CloseDate AND TrnType IN ('BF', 'COM', 'OVR', 'TRL') AND qAgentCode LIKE @AgentCode
    INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, RevFlag, LastKeyInBy, LastKeyInDate)
    SELECT qAgentCode, @CloseDate, 'BF', @CloseDate, SUM(Amount), '', 0, @User, GETDATE()
    FROM AgentPaymentTrn
    WHERE CloseDate = @LastCloseDate AND qAgentCode LIKE @AgentCode
    GROUP BY qAgentCode
    HAVING SUM(Amount) <> 0
    INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, RevFlag, LastKeyInBy, LastKeyInDate)
    SELECT qAgentCode, @CloseDate, 'COM', @CloseDate, SUM(CommAmt), '', 0, @User, GETDATE()
    FROM AgentAccountHst
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode
    GROUP BY qAgentCode
    HAVING SUM(CommAmt) <> 0
    INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, RevFlag, LastKeyInBy, LastKeyInDate)
    SELECT qAgentCode, @CloseDate, 'OVR', @CloseDate, SUM(OverrideAmt), '', 0, @User, GETDATE()
    FROM AgentOverrideHst
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode
    GROUP BY qAgentCode
    HAVING SUM(OverrideAmt) <> 0
    INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, RevFlag, LastKeyInBy, LastKeyInDate)
    SELECT qAgentCode, @CloseDate, 'TRL', @CloseDate, SUM(TrailerAmt), '', 0, @User, GETDATE()
    FROM AgentTrailerHst
    WHERE CloseDate = @CloseDate AND qAgentCode LIKE @AgentCode
    GROUP BY qAgentCode
    HAVING SUM(TrailerAmt) <> 0
END
GO

-- Reverses a payment: a REV line of the opposite amount on the same statement, so the statement's
-- balance is what it was before the payment. A payment is reversed once.
CREATE PROCEDURE dbo.spRevAgentPayment
    @qPaymentID int,
    @RevDate datetime,
    @User nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO AgentPaymentTrn (qAgentCode, CloseDate, TrnType, PaymentDate, Amount, PaymentRef, RevFlag, RevDate, LastKeyInBy, LastKeyInDate)
    SELECT qAgentCode, CloseDate, 'REV', @RevDate, 0 - Amount, PaymentRef, 1, @RevDate, @User, GETDATE()
    FROM AgentPaymentTrn
    WHERE qPaymentID = @qPaymentID AND TrnType = 'PMT' AND RevFlag = 0
    UPDATE AgentPaymentTrn
    SET RevFlag = 1, RevDate = @RevDate, LastKeyInBy = @User, LastKeyInDate = GETDATE()
    WHERE qPaymentID = @qPaymentID AND TrnType = 'PMT' AND RevFlag = 0
END
GO

-- Seed rows: the head-office agency and its direct-sales agent, with the codes they need.
INSERT INTO AgencySdf (qAgencyCode, AgencyName, LastKeyInBy, LastKeyInDate) VALUES
    ('HQ', 'Head office', 'SYSTEM', NULL)
GO
INSERT INTO AgentTypeSdf (qAgentType, Description, LastKeyInBy, LastKeyInDate) VALUES
    ('IND', 'Individual agent', 'SYSTEM', NULL),
    ('CORP', 'Corporate agent', 'SYSTEM', NULL)
GO
INSERT INTO SubAgentTypeSdf (qSubAgentType, Description, LastKeyInBy, LastKeyInDate) VALUES
    ('NONE', 'No sub-agent type', 'SYSTEM', NULL)
GO
INSERT INTO AgentComCategorySdf (qAgentComCategory, Description, LastKeyInBy, LastKeyInDate) VALUES
    ('STD', 'Standard commission', 'SYSTEM', NULL)
GO
INSERT INTO AgentSdf (qAgentCode, AgentName, qAgencyCode, qAgentType, qSubAgentType, qAgentComCategory, Rank, qMasterAgentCode,
                      Status, LastKeyInBy, LastKeyInDate) VALUES
    ('DIRECT', 'Direct sales', 'HQ', 'CORP', 'NONE', 'STD', 1, NULL, 'A', 'SYSTEM', NULL)
GO

-- ==== dsAccount ====
-- Clients, accounts, funds and their lookups, the account-by-fund holdings (one row per lot: qMasterID is
-- "yyyyMMdd~tranID" for a FIFO purchase, "agent~account~fund" for a pooled holding), and the views and
-- procedures of the dsAccount TableAdapters. Holdings are worked out from dbo.UnitTrn (dsTransaction section).
GO
CREATE TABLE dbo.ClientType (
    qClientType nvarchar(4) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_ClientType PRIMARY KEY (qClientType)
)
GO
CREATE TABLE dbo.ClientSdf (
    qClientCode nvarchar(15) NOT NULL,
    qClientType nvarchar(4) NOT NULL DEFAULT (''),
    Salutation nvarchar(5) NOT NULL DEFAULT (''),
    Surname nvarchar(350) NOT NULL DEFAULT (''),
    Firstname nvarchar(350) NOT NULL DEFAULT (''),
    OtherName nvarchar(350) NOT NULL DEFAULT (''),
    Gender nvarchar(10) NOT NULL DEFAULT (''),
    MaritalStatus nvarchar(10) NOT NULL DEFAULT (''),
    Race nvarchar(10) NOT NULL DEFAULT (''),
    Nationality nvarchar(200) NOT NULL DEFAULT (''),
    DateOfBirth datetime NOT NULL DEFAULT (GETDATE()),
    Religion nvarchar(20) NOT NULL DEFAULT (''),
    AnnualIncome nvarchar(50) NOT NULL DEFAULT (''),
    SourceOfIncome nvarchar(50) NOT NULL DEFAULT (''),
    ICNumber nvarchar(15) NOT NULL DEFAULT (''),
    Occupation nvarchar(50) NOT NULL DEFAULT (''),
    Tel nvarchar(50) NOT NULL DEFAULT (''),
    Mobile nvarchar(50) NOT NULL DEFAULT (''),
    Email nvarchar(256) NOT NULL DEFAULT (''),
    Address nvarchar(150) NOT NULL DEFAULT (''),
    PostCode nvarchar(10) NOT NULL DEFAULT (''),
    City nvarchar(25) NOT NULL DEFAULT (''),
    State nvarchar(25) NOT NULL DEFAULT (''),
    Country nvarchar(25) NOT NULL DEFAULT (''),
    MailingAddress nvarchar(150) NOT NULL DEFAULT (''),
    MPostCode nvarchar(10) NOT NULL DEFAULT (''),
    MCity nvarchar(25) NOT NULL DEFAULT (''),
    MState nvarchar(25) NOT NULL DEFAULT (''),
    MCountry nvarchar(25) NOT NULL DEFAULT (''),
    Password nvarchar(20) NOT NULL DEFAULT (''),
    Signature varbinary(max) NOT NULL,
    SecondIdentifierID nvarchar(15) NOT NULL DEFAULT (''),
    SecondIdentifierMaturityDT datetime NOT NULL DEFAULT (GETDATE()),
    ComRegNo nvarchar(50) NOT NULL DEFAULT (''),
    CorporateName nvarchar(150) NOT NULL DEFAULT (''),
    NatureOfBusiness nvarchar(50) NOT NULL DEFAULT (''),
    Department nvarchar(50) NOT NULL DEFAULT (''),
    InceptionDate datetime NOT NULL DEFAULT (GETDATE()),
    CorporateStatus nvarchar(100) NOT NULL DEFAULT (''),
    CorporateIncomeSource nvarchar(100) NOT NULL DEFAULT (''),
    IncomeTaxNumber nvarchar(25) NOT NULL DEFAULT (''),
    ClientStatus nvarchar(2) NOT NULL DEFAULT (''),
    AutoEmail smallint NOT NULL DEFAULT (0),
    qEmailSettingID nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    LastApprovedBy nvarchar(50) NOT NULL DEFAULT (''),
    LastApprovedDate datetime NOT NULL DEFAULT (GETDATE()),
    EPFIslamic bit NOT NULL DEFAULT (0),
    EPFIslamicEffectiveDate datetime NOT NULL DEFAULT (GETDATE()),
    RelatedOrNot bit NOT NULL DEFAULT (0),
    TContactPerson nvarchar(100) NOT NULL DEFAULT (''),
    TICNumber nvarchar(15) NOT NULL DEFAULT (''),
    TTel nvarchar(64) NOT NULL DEFAULT (''),
    TDesignation nvarchar(100) NOT NULL DEFAULT (''),
    TMobile nvarchar(64) NOT NULL DEFAULT (''),
    TEmail nvarchar(50) NOT NULL DEFAULT (''),
    TSecContactPerson nvarchar(100) NOT NULL DEFAULT (''),
    TSecDesignation nvarchar(100) NOT NULL DEFAULT (''),
    TSecICNumber nvarchar(15) NOT NULL DEFAULT (''),
    TSecTel nvarchar(64) NOT NULL DEFAULT (''),
    TSecMobile nvarchar(64) NOT NULL DEFAULT (''),
    TSecEmail nvarchar(50) NOT NULL DEFAULT (''),
    qCompanyID nvarchar(5) NOT NULL DEFAULT (''),
    CONSTRAINT PK_ClientSdf PRIMARY KEY (qClientCode)
)
GO
CREATE TABLE dbo.AccountCATSdf (
    AccountCAT nvarchar(8) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    Corporate smallint NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    DistWTHTaxFlag smallint NOT NULL DEFAULT (0),
    CONSTRAINT PK_AccountCATSdf PRIMARY KEY (AccountCAT)
)
GO
CREATE TABLE dbo.BankAccountSdf (
    qBankAccount nvarchar(20) NOT NULL,
    BankName nvarchar(150) NOT NULL DEFAULT (''),
    BankAccountName nvarchar(200) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_BankAccountSdf PRIMARY KEY (qBankAccount)
)
GO
CREATE TABLE dbo.AccountSdf (
    qAccountCode nvarchar(15) NOT NULL,
    qClientCode nvarchar(15) NOT NULL DEFAULT (''),
    qAgentCode nvarchar(15) NOT NULL DEFAULT (''),
    qClientAddressCode nvarchar(15) NOT NULL DEFAULT (''),
    AccountCAT nvarchar(8) NOT NULL DEFAULT (''),
    AccountName nvarchar(200) NOT NULL DEFAULT (''),
    OriAccCode nvarchar(20) NOT NULL DEFAULT (''),
    BankAccountNo nvarchar(20) NOT NULL DEFAULT (''),
    BankAccountNo2 nvarchar(20) NOT NULL DEFAULT (''),
    DistBankAccNo1 nvarchar(20) NOT NULL DEFAULT (''),
    DistBankAccNo2 nvarchar(20) NOT NULL DEFAULT (''),
    qCompanyID nvarchar(5) NOT NULL DEFAULT (''),
    AccountRegDate datetime NOT NULL DEFAULT (GETDATE()),
    InceptionDate datetime NOT NULL DEFAULT (GETDATE()),
    IndividualInstitutionRank nvarchar(25) NOT NULL DEFAULT (''),
    DistributionChannel nvarchar(25) NOT NULL DEFAULT (''),
    RegularPaymentMode int NOT NULL DEFAULT (0),
    RegularPaymentDate datetime NOT NULL DEFAULT (GETDATE()),
    RegularPaymentAmount decimal(18, 4) NOT NULL DEFAULT (0),
    RegularWDLDate datetime NOT NULL DEFAULT (GETDATE()),
    RegularWDLAmt decimal(18, 4) NOT NULL DEFAULT (0),
    RegularWDL int NOT NULL DEFAULT (0),
    Frequency smallint NOT NULL DEFAULT (0),
    SignatoryMethod nvarchar(25) NOT NULL DEFAULT (''),
    WholesaleFlag bit NOT NULL DEFAULT (0),
    JointFlag bit NOT NULL DEFAULT (0),
    Status nvarchar(2) NOT NULL DEFAULT (''),
    DormantAlert nvarchar(2) NOT NULL DEFAULT (''),
    EPFInvestmentCode nvarchar(15) NOT NULL DEFAULT (''),
    NetWorthMillion nvarchar(15) NOT NULL DEFAULT (''),
    TimeHorizon nvarchar(30) NOT NULL DEFAULT (''),
    RiskAppetite nvarchar(15) NOT NULL DEFAULT (''),
    Cashflow nvarchar(25) NOT NULL DEFAULT (''),
    EPFFlag bit NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    LastApprovedBy nvarchar(50) NOT NULL DEFAULT (''),
    LastApprovedDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_AccountSdf PRIMARY KEY (qAccountCode)
)
GO
CREATE TABLE dbo.AccountSdfHst (
    Id int IDENTITY(1,1) NOT NULL,
    ActionDate datetime NOT NULL DEFAULT (GETDATE()),
    qAccountCode nvarchar(15) NOT NULL DEFAULT (''),
    qClientCode nvarchar(15) NOT NULL DEFAULT (''),
    qAgentCode nvarchar(15) NOT NULL DEFAULT (''),
    qClientAddressCode nvarchar(15) NOT NULL DEFAULT (''),
    AccountCAT nvarchar(8) NOT NULL DEFAULT (''),
    AccountName nvarchar(200) NOT NULL DEFAULT (''),
    OriAccCode nvarchar(20) NOT NULL DEFAULT (''),
    BankAccountNo nvarchar(20) NOT NULL DEFAULT (''),
    BankAccountNo2 nvarchar(20) NOT NULL DEFAULT (''),
    DistBankAccNo1 nvarchar(20) NOT NULL DEFAULT (''),
    DistBankAccNo2 nvarchar(20) NOT NULL DEFAULT (''),
    qCompanyID nvarchar(5) NOT NULL DEFAULT (''),
    AccountRegDate datetime NOT NULL DEFAULT (GETDATE()),
    InceptionDate datetime NOT NULL DEFAULT (GETDATE()),
    IndividualInstitutionRank nvarchar(25) NOT NULL DEFAULT (''),
    DistributionChannel nvarchar(25) NOT NULL DEFAULT (''),
    RegularPaymentMode int NOT NULL DEFAULT (0),
    RegularPaymentDate datetime NOT NULL DEFAULT (GETDATE()),
    RegularPaymentAmount decimal(18, 4) NOT NULL DEFAULT (0),
    RegularWDLDate datetime NOT NULL DEFAULT (GETDATE()),
    RegularWDLAmt decimal(18, 4) NOT NULL DEFAULT (0),
    RegularWDL int NOT NULL DEFAULT (0),
    Frequency smallint NOT NULL DEFAULT (0),
    SignatoryMethod nvarchar(25) NOT NULL DEFAULT (''),
    WholesaleFlag bit NOT NULL DEFAULT (0),
    JointFlag bit NOT NULL DEFAULT (0),
    Status nvarchar(2) NOT NULL DEFAULT (''),
    DormantAlert nvarchar(2) NOT NULL DEFAULT (''),
    EPFInvestmentCode nvarchar(15) NOT NULL DEFAULT (''),
    NetWorthMillion nvarchar(15) NOT NULL DEFAULT (''),
    TimeHorizon nvarchar(30) NOT NULL DEFAULT (''),
    RiskAppetite nvarchar(15) NOT NULL DEFAULT (''),
    Cashflow nvarchar(25) NOT NULL DEFAULT (''),
    EPFFlag bit NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    LastApprovedBy nvarchar(50) NOT NULL DEFAULT (''),
    LastApprovedDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_AccountSdfHst PRIMARY KEY (Id)
)
GO
CREATE TABLE dbo.AccountSdf_Attachments (
    qAccountCode nvarchar(15) NOT NULL,
    FileName nvarchar(255) NOT NULL,
    UploadType nvarchar(50) NOT NULL DEFAULT (''),
    FileData varbinary(max) NOT NULL,
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    CONSTRAINT PK_AccountSdf_Attachments PRIMARY KEY (qAccountCode, FileName)
)
GO
CREATE TABLE dbo.AccountBeneficialSdf (
    qAccountCode nvarchar(15) NOT NULL,
    qClientCode nvarchar(15) NOT NULL,
    BeneficialFlag int NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_AccountBeneficialSdf PRIMARY KEY (qAccountCode, qClientCode)
)
GO
CREATE TABLE dbo.ClientView (
    ServiceID int IDENTITY(1,1) NOT NULL,
    ServiceDate datetime NOT NULL DEFAULT (GETDATE()),
    qAccountCode nvarchar(15) NOT NULL DEFAULT (''),
    Caller nvarchar(100) NOT NULL DEFAULT (''),
    Type nvarchar(50) NOT NULL DEFAULT (''),
    ActionRequired bit NOT NULL DEFAULT (0),
    Remarks nvarchar(max) NULL,
    CONSTRAINT PK_ClientView PRIMARY KEY (ServiceID)
)
GO
CREATE TABLE dbo.FundComCategorySdf (
    qFundComCategory nvarchar(3) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundComCategorySdf PRIMARY KEY (qFundComCategory)
)
GO
CREATE TABLE dbo.FundClassSdf (
    qFundClassCode nvarchar(5) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundClassSdf PRIMARY KEY (qFundClassCode)
)
GO
CREATE TABLE dbo.FundTypeSdf (
    qFundType nvarchar(1) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundTypeSdf PRIMARY KEY (qFundType)
)
GO
CREATE TABLE dbo.FundStructureSdf (
    qFundStructure nvarchar(1) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundStructureSdf PRIMARY KEY (qFundStructure)
)
GO
CREATE TABLE dbo.SwitchGroupSdf (
    qSwitchGroup nvarchar(15) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_SwitchGroupSdf PRIMARY KEY (qSwitchGroup)
)
GO
CREATE TABLE dbo.TrailerComTypeSdf (
    qTrailerComType nvarchar(5) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_TrailerComTypeSdf PRIMARY KEY (qTrailerComType)
)
GO
CREATE TABLE dbo.FundSdf (
    qFundCode nvarchar(15) NOT NULL,
    FundName nvarchar(250) NOT NULL DEFAULT (''),
    FundCurrency nvarchar(3) NOT NULL DEFAULT (''),
    AltFundCode nvarchar(15) NOT NULL DEFAULT (''),
    qCompanyID nvarchar(5) NOT NULL DEFAULT (''),
    StartDate datetime NOT NULL DEFAULT (GETDATE()),
    Status nvarchar(1) NOT NULL DEFAULT (''),
    MaxUnits decimal(18, 4) NOT NULL DEFAULT (0),
    qSwitchGroup nvarchar(15) NOT NULL DEFAULT (''),
    SwitchFlag bit NOT NULL DEFAULT (0),
    qFundComCategory nvarchar(3) NOT NULL DEFAULT (''),
    PriceRounding int NOT NULL DEFAULT (0),
    UnitRounding int NOT NULL DEFAULT (0),
    FeederManager nvarchar(20) NOT NULL DEFAULT (''),
    FeederCom decimal(18, 4) NOT NULL DEFAULT (0),
    FeederTrailerRate float NOT NULL DEFAULT (0),
    MngFeeRate float NOT NULL DEFAULT (0),
    RedeemMethod int NOT NULL DEFAULT (0),
    qFundClassCode nvarchar(5) NOT NULL DEFAULT (''),
    qFundType nvarchar(1) NOT NULL DEFAULT (''),
    qFundStructure nvarchar(1) NOT NULL DEFAULT (''),
    FundUniverse nvarchar(15) NOT NULL DEFAULT (''),
    IslamicFlag bit NOT NULL DEFAULT (0),
    Benchmark nvarchar(10) NOT NULL DEFAULT (''),
    FundTenure int NOT NULL DEFAULT (0),
    Manager nvarchar(20) NOT NULL DEFAULT (''),
    Trustee nvarchar(20) NOT NULL DEFAULT (''),
    Custodian nvarchar(20) NOT NULL DEFAULT (''),
    SubCustodian nvarchar(20) NOT NULL DEFAULT (''),
    qBankAccountCode nvarchar(20) NOT NULL DEFAULT (''),
    SettlementLag int NOT NULL DEFAULT (0),
    LaunchDate datetime NOT NULL DEFAULT (GETDATE()),
    MinFundSize decimal(18, 4) NOT NULL DEFAULT (0),
    MinAccBalance decimal(18, 4) NOT NULL DEFAULT (0),
    MinInitInvAmt decimal(18, 4) NOT NULL DEFAULT (0),
    MinAddInvAmt decimal(18, 4) NOT NULL DEFAULT (0),
    InitialOfferPeriod datetime NOT NULL DEFAULT (GETDATE()),
    EndofIOP datetime NOT NULL DEFAULT (GETDATE()),
    MaturityDate datetime NOT NULL DEFAULT ('9999-12-31'),
    FinancialYearEnd datetime NOT NULL DEFAULT (GETDATE()),
    DistributionPolicy nvarchar(50) NOT NULL DEFAULT (''),
    InvestmentPolicy nvarchar(50) NOT NULL DEFAULT (''),
    TrailerFlag bit NOT NULL DEFAULT (0),
    EPFApproved bit NOT NULL DEFAULT (0),
    EPFSchemeFlag bit NOT NULL DEFAULT (0),
    UpFrontCalcMethod int NOT NULL DEFAULT (0),
    FundClearBasis bit NOT NULL DEFAULT (0),
    UpfrontInCost bit NOT NULL DEFAULT (0),
    ReInvWithCost bit NOT NULL DEFAULT (0),
    FXSource int NOT NULL DEFAULT (0),
    MaxSettLagType nvarchar(5) NOT NULL DEFAULT (''),
    MaxSettLag int NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    PerfFeeRate float NOT NULL DEFAULT (0),
    HurdleRate float NOT NULL DEFAULT (0),
    CONSTRAINT PK_FundSdf PRIMARY KEY (qFundCode)
)
GO
CREATE TABLE dbo.FundGrpSdf (
    qFundGrpCode nvarchar(15) NOT NULL,
    Description nvarchar(100) NOT NULL DEFAULT (''),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundGrpSdf PRIMARY KEY (qFundGrpCode)
)
GO
CREATE TABLE dbo.FundGrpAssignSdf (
    qFundGrpCode nvarchar(15) NOT NULL,
    qFundCode nvarchar(15) NOT NULL,
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_FundGrpAssignSdf PRIMARY KEY (qFundGrpCode, qFundCode)
)
GO
CREATE TABLE dbo.AccountByFundHst (
    qFundCode nvarchar(15) NOT NULL,
    qAccountCode nvarchar(15) NOT NULL,
    qAgentCode nvarchar(15) NOT NULL,
    qMasterID nvarchar(50) NOT NULL,
    CloseDate datetime NOT NULL DEFAULT (GETDATE()),
    Units decimal(18, 4) NOT NULL DEFAULT (0),
    Cost decimal(18, 4) NOT NULL DEFAULT (0),
    Value decimal(18, 4) NOT NULL DEFAULT (0),
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT (''),
    LastKeyInDate datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_AccountByFundHst PRIMARY KEY (qFundCode, qAccountCode, qAgentCode, qMasterID)
)
GO
CREATE VIEW dbo.v_AccountClient AS
SELECT a.qAccountCode, a.OriAccCode, a.AccountName, a.qClientCode, c.qClientType, c.Surname, c.Firstname, c.CorporateName, c.ICNumber, c.Email,
    a.qAgentCode, a.AccountCAT, a.BankAccountNo, b.BankName, a.qCompanyID, a.Status
FROM dbo.AccountSdf a
JOIN dbo.ClientSdf c ON c.qClientCode = a.qClientCode
LEFT JOIN dbo.BankAccountSdf b ON b.qBankAccount = a.BankAccountNo
GO
CREATE VIEW dbo.v_AccountbyFundHstbyHistoryDate AS
SELECT qAccountCode AS AccountCode, qAgentCode AS AgentCode, qFundCode AS FundCode, CAST(SUM(Units) AS decimal(18, 4)) AS Units,
    CAST(SUM(Cost) AS decimal(18, 4)) AS Cost, CAST(SUM(Value) AS decimal(18, 4)) AS Value, CloseDate
FROM dbo.AccountByFundHst
GROUP BY qAccountCode, qAgentCode, qFundCode, CloseDate
GO
-- Holding of each fund, account and agent up to a date: units, purchase cost and book value (cost after the
-- rolled redemptions).
CREATE PROCEDURE dbo.sp_AccountbyFundProcess @ValueDate datetime, @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT qFundCode, qAccountCode, qAgentCode, CAST(SUM(TranUnits) AS decimal(18, 4)) AS TotalUnit,
        CAST(SUM(CASE WHEN TranUnits > 0 THEN TransCost ELSE 0 END) AS decimal(18, 4)) AS TotalCost,
        CAST(SUM(TransCost) AS decimal(18, 4)) AS TotalValue
    FROM dbo.UnitTrn
    WHERE qFundCode LIKE @qFundCode AND qAccountCode LIKE @qAccountCode AND qAgentCode LIKE @qAgentCode AND AccDate <= @ValueDate
    GROUP BY qFundCode, qAccountCode, qAgentCode;
END
GO
-- Rebuilds the lots of AccountByFundHst that match the filters ("%" for all) from the transactions up to the
-- date, for the funds of the company. The cost roll itself (@RollCost) is the work of sp_RollUnitTrnCost and
-- sp_RollFIFOMethod; this plain form takes TransCost as it stands.
CREATE PROCEDURE dbo.sp_EOMAccountbyFundProcess @ValueDate datetime, @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @UserName nvarchar(50),
    @qAgentCode nvarchar(15), @qMasterID nvarchar(50), @qCompanyID nvarchar(5), @RollCost int
AS
BEGIN
    SET NOCOUNT ON;
    DELETE FROM dbo.AccountByFundHst
    WHERE qFundCode LIKE @qFundCode AND qAccountCode LIKE @qAccountCode AND qAgentCode LIKE @qAgentCode AND qMasterID LIKE @qMasterID
        AND qFundCode IN (SELECT qFundCode FROM dbo.FundSdf WHERE qCompanyID = @qCompanyID);
    INSERT INTO dbo.AccountByFundHst (qFundCode, qAccountCode, qAgentCode, qMasterID, CloseDate, Units, Cost, Value, LastKeyInBy, LastKeyInDate)
    SELECT qFundCode, qAccountCode, qAgentCode, qMasterID, @ValueDate, SUM(TranUnits), SUM(CASE WHEN TranUnits > 0 THEN TransCost ELSE 0 END),
        SUM(TransCost), @UserName, GETDATE()
    FROM dbo.UnitTrn
    WHERE qFundCode LIKE @qFundCode AND qAccountCode LIKE @qAccountCode AND qAgentCode LIKE @qAgentCode AND qMasterID LIKE @qMasterID
        AND qFundCode IN (SELECT qFundCode FROM dbo.FundSdf WHERE qCompanyID = @qCompanyID) AND AccDate <= @ValueDate
    GROUP BY qFundCode, qAccountCode, qAgentCode, qMasterID;
END
GO
-- Active accounts ("A") registered over a year before the date with no transaction in that year become
-- dormant ("D"); the accounts changed are returned first.
CREATE PROCEDURE dbo.sp_UpdateAccountDormantStatus @ValueDate datetime, @qAccountCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON;
    SELECT qAccountCode AS qAccCode, CAST(' - Dormant' AS nvarchar(100)) AS Description
    FROM dbo.AccountSdf
    WHERE qAccountCode LIKE @qAccountCode AND Status = 'A' AND AccountRegDate <= DATEADD(year, -1, @ValueDate)
        AND NOT EXISTS (SELECT 1 FROM dbo.UnitTrn t WHERE t.qAccountCode = AccountSdf.qAccountCode AND t.AccDate > DATEADD(year, -1, @ValueDate));
    UPDATE dbo.AccountSdf SET Status = 'D', LastKeyInDate = GETDATE()
    WHERE qAccountCode LIKE @qAccountCode AND Status = 'A' AND AccountRegDate <= DATEADD(year, -1, @ValueDate)
        AND NOT EXISTS (SELECT 1 FROM dbo.UnitTrn t WHERE t.qAccountCode = AccountSdf.qAccountCode AND t.AccDate > DATEADD(year, -1, @ValueDate));
END
GO
-- Records the EPF accounts (EPFFlag = 1) in the account history under the user who loads them.
CREATE PROCEDURE dbo.EPF_LoadAccount @UserID nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON;
    INSERT INTO dbo.AccountSdfHst (ActionDate, qAccountCode, qClientCode, qAgentCode, qClientAddressCode, AccountCAT, AccountName, OriAccCode, BankAccountNo, BankAccountNo2, DistBankAccNo1, DistBankAccNo2, qCompanyID, AccountRegDate, InceptionDate, IndividualInstitutionRank, DistributionChannel, RegularPaymentMode, RegularPaymentDate, RegularPaymentAmount, RegularWDLDate, RegularWDLAmt, RegularWDL, Frequency, SignatoryMethod, WholesaleFlag, JointFlag, Status, DormantAlert, EPFInvestmentCode, NetWorthMillion, TimeHorizon, RiskAppetite, Cashflow, EPFFlag, LastKeyInBy, LastKeyInDate, LastApprovedBy, LastApprovedDate)
    SELECT GETDATE(), qAccountCode, qClientCode, qAgentCode, qClientAddressCode, AccountCAT, AccountName, OriAccCode, BankAccountNo, BankAccountNo2, DistBankAccNo1, DistBankAccNo2, qCompanyID, AccountRegDate, InceptionDate, IndividualInstitutionRank, DistributionChannel, RegularPaymentMode, RegularPaymentDate, RegularPaymentAmount, RegularWDLDate, RegularWDLAmt, RegularWDL, Frequency, SignatoryMethod, WholesaleFlag, JointFlag, Status, DormantAlert, EPFInvestmentCode, NetWorthMillion, TimeHorizon, RiskAppetite, Cashflow, EPFFlag, @UserID, GETDATE(), LastApprovedBy, LastApprovedDate
    FROM dbo.AccountSdf
    WHERE EPFFlag = 1;
END
GO
-- Seed rows: the lookups a first client, account and fund need.
INSERT INTO dbo.ClientType (qClientType, Description, LastKeyInBy) VALUES ('I', 'Individual', 'SYSTEM'), ('C', 'Corporate', 'SYSTEM');
INSERT INTO dbo.AccountCATSdf (AccountCAT, Description, Corporate, LastKeyInBy, DistWTHTaxFlag) VALUES ('IND', 'Individual', 0, 'SYSTEM', 0), ('CORP', 'Corporate', 1, 'SYSTEM', 0);
INSERT INTO dbo.FundTypeSdf (qFundType, Description, LastKeyInBy) VALUES ('E', 'Equity', 'SYSTEM'), ('B', 'Bond', 'SYSTEM'), ('M', 'Money market', 'SYSTEM');
INSERT INTO dbo.FundStructureSdf (qFundStructure, Description, LastKeyInBy) VALUES ('O', 'Open-ended', 'SYSTEM'), ('C', 'Closed-ended', 'SYSTEM');
INSERT INTO dbo.FundClassSdf (qFundClassCode, Description, LastKeyInBy) VALUES ('RTL', 'Retail', 'SYSTEM'), ('WHS', 'Wholesale', 'SYSTEM');
INSERT INTO dbo.FundComCategorySdf (qFundComCategory, Description, LastKeyInBy) VALUES ('STD', 'Standard', 'SYSTEM');
INSERT INTO dbo.SwitchGroupSdf (qSwitchGroup, Description, LastKeyInBy) VALUES ('ALL', 'All funds', 'SYSTEM');
INSERT INTO dbo.TrailerComTypeSdf (qTrailerComType, Description, LastKeyInBy) VALUES ('NONE', 'No trailer commission', 'SYSTEM');
GO

-- ==== dsCISecurity / dsCommonSdf ====
-- Tables, views, procedures and seed rows behind the dsCISecurity and dsCommonSdf TableAdapters.
-- Shared with other datasets: aaAAARunningNoPrefSdf (also dsGeneralSDF), ClosingDateHst (also dsGeneralSDF),
-- GlobalSdf (read by GetDesc), _Setting (read by GetDesc).

CREATE TABLE dbo.aaAAACompanySdf (
    qCompanyID nvarchar(20) NOT NULL PRIMARY KEY,
    CompanyName nvarchar(200) NOT NULL DEFAULT (''),
    RegNo nvarchar(50) NOT NULL DEFAULT (''),
    Address nvarchar(500) NOT NULL DEFAULT (''),
    Tel nvarchar(50) NOT NULL DEFAULT (''),
    Email nvarchar(200) NOT NULL DEFAULT (''),
    qCountryID nvarchar(10) NOT NULL DEFAULT ('MY')
)
GO

CREATE TABLE dbo.GlobalSdf (
    qCompanyID nvarchar(20) NOT NULL PRIMARY KEY,
    BizDate datetime NOT NULL,
    LstBizDate datetime NOT NULL,
    CloseDate datetime NOT NULL,
    EODLock bit NOT NULL DEFAULT (0),
    CurrSequence int NOT NULL DEFAULT (1),
    CurrCloseSequence int NOT NULL DEFAULT (1),
    GSTRate float NOT NULL DEFAULT (0),
    GlobalCurrency nvarchar(10) NOT NULL DEFAULT ('MYR'),
    ProcessType nvarchar(20) NOT NULL DEFAULT ('DAILY'),
    RptPathStr nvarchar(500) NOT NULL DEFAULT (''),
    SkipWeekendHoliday bit NOT NULL DEFAULT (0)
)
GO

CREATE TABLE dbo.ClosingDateHst (
    ClosingDate datetime NOT NULL PRIMARY KEY
)
GO

CREATE TABLE dbo.ProcessSequenceSdf (
    qScriptID nvarchar(50) NOT NULL PRIMARY KEY,
    RootScript nvarchar(20) NOT NULL,
    ScriptDesc nvarchar(200) NOT NULL DEFAULT (''),
    Sequence int NOT NULL DEFAULT (0),
    LastKeyInDate datetime NOT NULL,
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo.aaAAACommonHolidaySdf (
    qComHolidayID nvarchar(30) NOT NULL PRIMARY KEY,
    ComHolidayDesc nvarchar(200) NOT NULL DEFAULT (''),
    ComHolidayDate nvarchar(4) NOT NULL,
    qCountryID nvarchar(10) NOT NULL,
    KeyInDate datetime NOT NULL,
    KeyInBy nvarchar(50) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo.aaAAAHolidaySdf (
    qHolidayCodeID nvarchar(30) NOT NULL PRIMARY KEY,
    HolidayDesc nvarchar(200) NOT NULL DEFAULT (''),
    qStateID nvarchar(10) NOT NULL DEFAULT (''),
    HolidayDate datetime NOT NULL,
    qCountryID nvarchar(10) NOT NULL,
    KeyInDate datetime NOT NULL,
    KeyInBy nvarchar(50) NOT NULL DEFAULT ('')
)
GO

-- Day offsets 0..99 for the work-day procedures (no loops in the script subset).
CREATE TABLE dbo.aaAAADigitSdf (
    Digit int NOT NULL PRIMARY KEY
)
GO

CREATE VIEW dbo.v_DayNumber AS
SELECT t.Digit * 10 + u.Digit AS n FROM dbo.aaAAADigitSdf t JOIN dbo.aaAAADigitSdf u ON 1 = 1
GO

CREATE TABLE dbo.aaAAARunningNoPrefSdf (
    qPrefix nvarchar(10) NOT NULL PRIMARY KEY,
    PrefixSep nvarchar(5) NOT NULL DEFAULT (''),
    ResetByYear int NOT NULL DEFAULT (0),
    FinYear int NOT NULL DEFAULT (0),
    NoOfYear int NOT NULL DEFAULT (2),
    ResetByMth int NOT NULL DEFAULT (0),
    FinMth int NOT NULL DEFAULT (0),
    CurRunNo decimal(18, 0) NOT NULL DEFAULT (1),
    RunNoLength int NOT NULL DEFAULT (8)
)
GO

CREATE TABLE dbo.aaAAAAuditLog (
    AuditID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ActionDate datetime NOT NULL,
    ActionType nvarchar(50) NOT NULL DEFAULT (''),
    StatementQuery nvarchar(max) NULL,
    StatementValues nvarchar(max) NULL,
    Category nvarchar(50) NOT NULL DEFAULT (''),
    TableName nvarchar(100) NOT NULL DEFAULT (''),
    UserID nvarchar(50) NULL,
    remark nvarchar(max) NULL,
    IPAddress nvarchar(50) NULL
)
GO

CREATE TABLE dbo.aaAAAEventLog (
    qEventId nvarchar(30) NOT NULL PRIMARY KEY,
    qEventType nvarchar(20) NOT NULL DEFAULT (''),
    EventComputer nvarchar(100) NULL,
    EventDateTime datetime NOT NULL,
    EventDesc nvarchar(max) NULL,
    EventMethod nvarchar(200) NULL,
    EventNum nvarchar(20) NULL,
    EventSource nvarchar(200) NULL,
    EventUserID nvarchar(50) NULL
)
GO

CREATE TABLE dbo._SettingCategory (
    S_Type nvarchar(50) NOT NULL PRIMARY KEY,
    S_TypeDesc nvarchar(200) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo._Setting (
    S_Name nvarchar(100) NOT NULL PRIMARY KEY,
    S_Value nvarchar(500) NOT NULL DEFAULT (''),
    S_Type nvarchar(50) NOT NULL DEFAULT (''),
    S_Desc nvarchar(200) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo._Users (
    qUserID nvarchar(50) NOT NULL PRIMARY KEY,
    Password nvarchar(256) NOT NULL DEFAULT (''),
    FirstName nvarchar(100) NOT NULL DEFAULT (''),
    LastName nvarchar(100) NOT NULL DEFAULT (''),
    JobTitle nvarchar(100) NOT NULL DEFAULT (''),
    Email nvarchar(200) NOT NULL DEFAULT (''),
    Tel nvarchar(50) NOT NULL DEFAULT (''),
    Mobile nvarchar(50) NOT NULL DEFAULT (''),
    Locked bit NOT NULL DEFAULT (0),
    WrongPasswordCount int NOT NULL DEFAULT (0),
    Active bit NOT NULL DEFAULT (1),
    Dormant bit NOT NULL DEFAULT (0),
    Suspend bit NOT NULL DEFAULT (0),
    PasswordExpiry bit NOT NULL DEFAULT (0),
    CreatedDate datetime NOT NULL,
    qCompanyID nvarchar(20) NOT NULL,
    Reset bit NOT NULL DEFAULT (0),
    LastPasswordChange datetime NOT NULL,
    StartDate datetime NOT NULL,
    EndDate datetime NOT NULL,
    LastLogin datetime NOT NULL,
    LastKeyInDate datetime NOT NULL,
    LastKeyInBy nvarchar(50) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo._UserAuthenticationLog (
    qAutEvent_ID nvarchar(30) NOT NULL PRIMARY KEY,
    Event_Time datetime NOT NULL,
    U_ID nvarchar(50) NOT NULL DEFAULT (''),
    IP_Address nvarchar(50) NULL,
    Machine_Name nvarchar(100) NULL,
    Event_Type nvarchar(50) NOT NULL DEFAULT (''),
    Event_Details nvarchar(500) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo._UserRestrictedPassword (
    Password nvarchar(100) NOT NULL PRIMARY KEY
)
GO

CREATE TABLE dbo._UserPasswordHst (
    qUserID nvarchar(50) NOT NULL,
    Password nvarchar(256) NOT NULL,
    ChangeDate datetime NOT NULL,
    CONSTRAINT PK__UserPasswordHst PRIMARY KEY (qUserID, ChangeDate)
)
GO

CREATE TABLE dbo.Role (
    qRole nvarchar(50) NOT NULL PRIMARY KEY,
    Title nvarchar(100) NOT NULL DEFAULT (''),
    Description nvarchar(200) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo.Permission (
    qPermission nvarchar(50) NOT NULL PRIMARY KEY,
    FormName nvarchar(100) NOT NULL DEFAULT (''),
    ControlName nvarchar(100) NOT NULL DEFAULT (''),
    CtrlDesc nvarchar(200) NOT NULL DEFAULT ('')
)
GO

CREATE TABLE dbo.RolePermission (
    qRole nvarchar(50) NOT NULL,
    qPermission nvarchar(50) NOT NULL,
    CONSTRAINT PK_RolePermission PRIMARY KEY (qRole, qPermission)
)
GO

CREATE TABLE dbo.UserRole (
    qUserID nvarchar(50) NOT NULL,
    qRole nvarchar(50) NOT NULL,
    CONSTRAINT PK_UserRole PRIMARY KEY (qUserID, qRole)
)
GO

-- qRepID is the report key of ReportWizardSdf (dsGeneralSDF).
CREATE TABLE dbo.RoleReportPermission (
    qRole nvarchar(50) NOT NULL,
    qRepID nvarchar(50) NOT NULL,
    Allow bit NOT NULL DEFAULT (0),
    CONSTRAINT PK_RoleReportPermission PRIMARY KEY (qRole, qRepID)
)
GO

CREATE VIEW dbo.v_UserRole AS
SELECT ur.qUserID, ur.qRole, r.Title, r.Description
FROM dbo.UserRole ur JOIN dbo.Role r ON r.qRole = ur.qRole
GO

CREATE VIEW dbo.v_RolePermission AS
SELECT rp.qRole, rp.qPermission, p.FormName, p.ControlName, p.CtrlDesc
FROM dbo.RolePermission rp JOIN dbo.Permission p ON p.qPermission = rp.qPermission
GO

CREATE VIEW dbo.v_UserRolePermission AS
SELECT ur.qUserID, ur.qRole, p.qPermission, p.FormName, p.ControlName, p.CtrlDesc
FROM dbo.UserRole ur
JOIN dbo.RolePermission rp ON rp.qRole = ur.qRole
JOIN dbo.Permission p ON p.qPermission = rp.qPermission
GO

CREATE VIEW dbo.GlobalSdfView AS
SELECT g.qCompanyID, c.CompanyName, g.BizDate, g.LstBizDate, g.CloseDate, g.ProcessType, g.GlobalCurrency, g.GSTRate, g.RptPathStr
FROM dbo.GlobalSdf g LEFT JOIN dbo.aaAAACompanySdf c ON c.qCompanyID = g.qCompanyID
GO

-- The company's current SOD/EOD and month-end positions and the steps that stand at them.
CREATE VIEW dbo.v_GlobalSequence AS
SELECT g.qCompanyID, g.BizDate, g.EODLock, g.CurrSequence, s.qScriptID AS CurrScriptID, s.RootScript AS CurrRootScript,
    g.CurrCloseSequence, m.qScriptID AS CurrCloseScriptID
FROM dbo.GlobalSdf g
LEFT JOIN dbo.ProcessSequenceSdf s ON s.Sequence = g.CurrSequence AND s.RootScript <> 'EOM'
LEFT JOIN dbo.ProcessSequenceSdf m ON m.Sequence = g.CurrCloseSequence AND m.RootScript = 'EOM'
GO

CREATE PROCEDURE dbo.sp_SysDate
AS
BEGIN
    SET NOCOUNT ON
    SELECT CAST(GETDATE() AS datetime) AS SysDate
END
GO

-- The date @Interval working days after (or, when negative, before) @Date: Saturdays and Sundays are
-- skipped unless @IncludeWeekend, and so are the country's public holidays (any state) and its common
-- holidays (day and month, "ddMM"). Looks up to 99 days away; @Interval 0 gives @Date.
CREATE PROCEDURE dbo.sp_GetWorkDay @Date datetime, @Interval int, @CountryID nvarchar(10), @IncludeWeekend bit = 0
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Base datetime = CAST(CAST(@Date AS date) AS datetime)
    DECLARE @Step int = CASE WHEN @Interval < 0 THEN -1 ELSE 1 END
    DECLARE @Count int = ABS(@Interval)
    DECLARE @Offset int = 0
    SELECT @Offset = MIN(a.n) FROM dbo.v_DayNumber a
    WHERE a.n > 0
        AND (@IncludeWeekend = 1 OR DATEPART(weekday, DATEADD(day, @Step * a.n, @Base)) NOT IN (1, 7))
        AND NOT EXISTS (SELECT 1 FROM dbo.aaAAAHolidaySdf h WHERE h.qCountryID = @CountryID AND h.HolidayDate = DATEADD(day, @Step * a.n, @Base))
        AND NOT EXISTS (SELECT 1 FROM dbo.aaAAACommonHolidaySdf c WHERE c.qCountryID = @CountryID
            AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(DATEADD(day, @Step * a.n, @Base))), 2), RIGHT(CONCAT('0', MONTH(DATEADD(day, @Step * a.n, @Base))), 2)))
        AND (SELECT COUNT(*) FROM dbo.v_DayNumber b
            WHERE b.n > 0 AND b.n <= a.n
                AND (@IncludeWeekend = 1 OR DATEPART(weekday, DATEADD(day, @Step * b.n, @Base)) NOT IN (1, 7))
                AND NOT EXISTS (SELECT 1 FROM dbo.aaAAAHolidaySdf h WHERE h.qCountryID = @CountryID AND h.HolidayDate = DATEADD(day, @Step * b.n, @Base))
                AND NOT EXISTS (SELECT 1 FROM dbo.aaAAACommonHolidaySdf c WHERE c.qCountryID = @CountryID
                    AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(DATEADD(day, @Step * b.n, @Base))), 2), RIGHT(CONCAT('0', MONTH(DATEADD(day, @Step * b.n, @Base))), 2)))) = @Count
    SELECT CAST(DATEADD(day, @Step * ISNULL(@Offset, 0), @Base) AS datetime) AS WorkDay
END
GO

-- The date @Interval weekdays after (or, when negative, before) @Date, where the last day of a month counts
-- even when it falls on a weekend. With @IncludeHoliday 'True' the public and common holidays of the company's
-- country are skipped too. Looks up to 99 days away; @Interval 0 gives @Date.
CREATE PROCEDURE dbo.sp_GetWeekDayMonthEndIncluded @Interval int, @Date datetime, @CompanyID nvarchar(20), @IncludeHoliday nvarchar(10) = 'False'
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Base datetime = CAST(CAST(@Date AS date) AS datetime)
    DECLARE @Step int = CASE WHEN @Interval < 0 THEN -1 ELSE 1 END
    DECLARE @Count int = ABS(@Interval)
    DECLARE @Holiday int = CASE WHEN UPPER(ISNULL(@IncludeHoliday, '')) = 'TRUE' THEN 1 ELSE 0 END
    DECLARE @CountryID nvarchar(10) = 'MY'
    SELECT @CountryID = qCountryID FROM dbo.aaAAACompanySdf WHERE qCompanyID = @CompanyID
    DECLARE @Offset int = 0
    SELECT @Offset = MIN(a.n) FROM dbo.v_DayNumber a
    WHERE a.n > 0
        AND (DATEPART(weekday, DATEADD(day, @Step * a.n, @Base)) NOT IN (1, 7) OR DAY(DATEADD(day, @Step * a.n + 1, @Base)) = 1)
        AND (@Holiday = 0 OR NOT EXISTS (SELECT 1 FROM dbo.aaAAAHolidaySdf h WHERE h.qCountryID = @CountryID AND h.HolidayDate = DATEADD(day, @Step * a.n, @Base)))
        AND (@Holiday = 0 OR NOT EXISTS (SELECT 1 FROM dbo.aaAAACommonHolidaySdf c WHERE c.qCountryID = @CountryID
            AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(DATEADD(day, @Step * a.n, @Base))), 2), RIGHT(CONCAT('0', MONTH(DATEADD(day, @Step * a.n, @Base))), 2))))
        AND (SELECT COUNT(*) FROM dbo.v_DayNumber b
            WHERE b.n > 0 AND b.n <= a.n
                AND (DATEPART(weekday, DATEADD(day, @Step * b.n, @Base)) NOT IN (1, 7) OR DAY(DATEADD(day, @Step * b.n + 1, @Base)) = 1)
                AND (@Holiday = 0 OR NOT EXISTS (SELECT 1 FROM dbo.aaAAAHolidaySdf h WHERE h.qCountryID = @CountryID AND h.HolidayDate = DATEADD(day, @Step * b.n, @Base)))
                AND (@Holiday = 0 OR NOT EXISTS (SELECT 1 FROM dbo.aaAAACommonHolidaySdf c WHERE c.qCountryID = @CountryID
                    AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(DATEADD(day, @Step * b.n, @Base))), 2), RIGHT(CONCAT('0', MONTH(DATEADD(day, @Step * b.n, @Base))), 2))))) = @Count
    SELECT CAST(DATEADD(day, @Step * ISNULL(@Offset, 0), @Base) AS datetime) AS WeekDays
END
GO

-- Result 1 when @Date is a Saturday, a Sunday or a public or common holiday of @CountryID, else 0.
CREATE PROCEDURE dbo.sp_CheckWeekendHoliday @CountryID nvarchar(10), @Date datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Base datetime = CAST(CAST(@Date AS date) AS datetime)
    SELECT CAST(CASE WHEN DATEPART(weekday, @Base) IN (1, 7)
        OR EXISTS (SELECT 1 FROM dbo.aaAAAHolidaySdf h WHERE h.qCountryID = @CountryID AND h.HolidayDate = @Base)
        OR EXISTS (SELECT 1 FROM dbo.aaAAACommonHolidaySdf c WHERE c.qCountryID = @CountryID
            AND c.ComHolidayDate = CONCAT(RIGHT(CONCAT('0', DAY(@Base)), 2), RIGHT(CONCAT('0', MONTH(@Base)), 2)))
        THEN 1 ELSE 0 END AS int) AS Result
END
GO

-- Closing dates with their text in the program's date form (d-MMM-yyyy), newest first, whose text contains
-- @Filter (all when @Filter is empty or NULL).
CREATE PROCEDURE dbo.sp_ClosingDateHstFormat @Filter nvarchar(50) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT ClosingDate, CAST(CONCAT(DAY(ClosingDate), '-', SUBSTRING('JanFebMarAprMayJunJulAugSepOctNovDec', MONTH(ClosingDate) * 3 - 2, 3), '-', YEAR(ClosingDate)) AS nvarchar(20)) AS ClosingDateString
    FROM dbo.ClosingDateHst
    WHERE CONCAT(DAY(ClosingDate), '-', SUBSTRING('JanFebMarAprMayJunJulAugSepOctNovDec', MONTH(ClosingDate) * 3 - 2, 3), '-', YEAR(ClosingDate)) LIKE CONCAT('%', ISNULL(@Filter, ''), '%')
    ORDER BY ClosingDate DESC
END
GO

-- Code/description rows of any table: the column list's first column as Code and its second as Description; only
-- the row whose code is @Key when @Key is given; @Criteria and @FilterBy added as conditions when given; ordered by
-- @OrderBy when given, else by the code. @Option is not applied.
CREATE PROCEDURE dbo.sp_ComponentDefaultLookUp @ColumnsList nvarchar(max) = NULL, @TableName nvarchar(100), @Option int = 0,
    @Key nvarchar(100) = NULL, @Criteria nvarchar(max) = NULL, @OrderBy nvarchar(200) = NULL, @FilterBy nvarchar(200) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Code nvarchar(max) = LTRIM(RTRIM(LEFT(@ColumnsList, CHARINDEX(',', @ColumnsList + ',') - 1)))
    DECLARE @Rest nvarchar(max) = SUBSTRING(@ColumnsList + ',', CHARINDEX(',', @ColumnsList + ',') + 1, 4000)
    DECLARE @sql nvarchar(max) = 'SELECT ' + @Code + ' AS Code, ' + LTRIM(RTRIM(LEFT(@Rest, CHARINDEX(',', @Rest + ',') - 1))) + ' AS Description FROM '
        + QUOTENAME(@TableName) + ' WHERE 1 = 1'
        + CASE WHEN ISNULL(@Key, '') = '' THEN '' ELSE ' AND ' + @Code + ' = @Key' END
        + CASE WHEN ISNULL(@Criteria, '') = '' THEN '' ELSE ' AND (' + @Criteria + ')' END
        + CASE WHEN ISNULL(@FilterBy, '') = '' THEN '' ELSE ' AND (' + @FilterBy + ')' END
        + ' ORDER BY ' + ISNULL(NULLIF(@OrderBy, ''), 'Code')
    EXEC sp_executesql @sql, N'@Key nvarchar(100)', @Key
END
GO

-- As sp_ComponentDefaultLookUp, with the table name in each row.
CREATE PROCEDURE dbo.sp_DynamicLoopUp @ColumnsList nvarchar(max) = NULL, @TableName nvarchar(100),
    @Key nvarchar(100) = NULL, @Criteria nvarchar(max) = NULL, @OrderBy nvarchar(200) = NULL, @FilterBy nvarchar(200) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Code nvarchar(max) = LTRIM(RTRIM(LEFT(@ColumnsList, CHARINDEX(',', @ColumnsList + ',') - 1)))
    DECLARE @Rest nvarchar(max) = SUBSTRING(@ColumnsList + ',', CHARINDEX(',', @ColumnsList + ',') + 1, 4000)
    DECLARE @sql nvarchar(max) = 'SELECT CAST(@TableName AS nvarchar(100)) AS TableName, ' + @Code + ' AS Code, '
        + LTRIM(RTRIM(LEFT(@Rest, CHARINDEX(',', @Rest + ',') - 1))) + ' AS Description FROM ' + QUOTENAME(@TableName) + ' WHERE 1 = 1'
        + CASE WHEN ISNULL(@Key, '') = '' THEN '' ELSE ' AND ' + @Code + ' = @Key' END
        + CASE WHEN ISNULL(@Criteria, '') = '' THEN '' ELSE ' AND (' + @Criteria + ')' END
        + CASE WHEN ISNULL(@FilterBy, '') = '' THEN '' ELSE ' AND (' + @FilterBy + ')' END
        + ' ORDER BY ' + ISNULL(NULLIF(@OrderBy, ''), 'Code')
    EXEC sp_executesql @sql, N'@Key nvarchar(100), @TableName nvarchar(100)', @Key, @TableName
END
GO

-- Deletes the rows of @TableName whose column @Col equals @Key, with @Criteria added as a condition when given.
CREATE PROCEDURE dbo.sp_DeleteTableRow @TableName nvarchar(100), @Col nvarchar(100), @Key nvarchar(100), @Criteria nvarchar(max) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @sql nvarchar(max) = 'DELETE FROM ' + QUOTENAME(@TableName) + ' WHERE ' + QUOTENAME(@Col) + ' = @Key'
        + CASE WHEN ISNULL(@Criteria, '') = '' THEN '' ELSE ' AND (' + @Criteria + ')' END
    EXEC sp_executesql @sql, N'@Key nvarchar(100)', @Key
END
GO

-- Adds a row (not allowed) for every report of ReportWizardSdf that @qRole has no row for yet.
CREATE PROCEDURE dbo.RoleReportPermission_RefreshPermission @qRole nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO dbo.RoleReportPermission (qRole, qRepID, Allow)
    SELECT @qRole, r.qRepID, 0 FROM dbo.ReportWizardSdf r
    WHERE NOT EXISTS (SELECT 1 FROM dbo.RoleReportPermission p WHERE p.qRole = @qRole AND p.qRepID = r.qRepID)
END
GO

-- Seed rows: the company, its global row, the running-number prefixes, the settings the code reads,
-- the SOD/EOD/EOM steps, a closing date, holidays, and a first user (admin / admin123) with an ADMIN role.
INSERT INTO dbo.aaAAACompanySdf (qCompanyID, CompanyName, RegNo, Address, Tel, Email, qCountryID)
VALUES ('UR01', 'Unit Registry Company', '000001-A', 'Kuala Lumpur', '03-00000000', 'registry@localhost', 'MY')
GO

INSERT INTO dbo.GlobalSdf (qCompanyID, BizDate, LstBizDate, CloseDate, EODLock, CurrSequence, CurrCloseSequence, GSTRate,
    GlobalCurrency, ProcessType, RptPathStr, SkipWeekendHoliday)
VALUES ('UR01', '2026-12-14', '2026-12-11', '2026-11-30', 0, 5, 1, 0, 'MYR', 'DAILY', '/tmp/urserver/Reports', 0)
GO

INSERT INTO dbo.ClosingDateHst (ClosingDate) VALUES ('2026-10-31'), ('2026-11-30')
GO

INSERT INTO dbo.aaAAADigitSdf (Digit) VALUES (0), (1), (2), (3), (4), (5), (6), (7), (8), (9)
GO

INSERT INTO dbo.aaAAARunningNoPrefSdf (qPrefix, PrefixSep, ResetByYear, FinYear, NoOfYear, ResetByMth, FinMth, CurRunNo, RunNoLength)
VALUES ('AUT', '', 0, 2026, 2, 0, 12, 1, 10),
    ('EVT', '', 0, 2026, 2, 0, 12, 1, 10),
    ('UTP', '', 1, 2026, 2, 0, 12, 1, 8),
    ('ORD', '', 1, 2026, 2, 0, 12, 1, 8),
    ('STM', '', 1, 2026, 2, 0, 12, 1, 8),
    ('CH', '', 0, 2026, 2, 0, 12, 5, 6),
    ('PH', '', 0, 2026, 2, 0, 12, 3, 6)
GO

INSERT INTO dbo._SettingCategory (S_Type, S_TypeDesc)
VALUES ('Security', 'Security and sessions'), ('Transaction', 'Transactions and integration'), ('System', 'System')
GO

INSERT INTO dbo._Setting (S_Name, S_Value, S_Type, S_Desc)
VALUES ('Security_SessionExpiredPeriod', '30', 'Security', 'Session expiry (minutes)'),
    ('Security_ConSession', 'True', 'Security', 'Concurrent sessions allowed'),
    ('Security_EnableUserSession', 'True', 'Security', 'Track user sessions'),
    ('PasswordExpiration', 'False', 'Security', 'Passwords expire'),
    ('PasswordExpirationDay', '90', 'Security', 'Password lifetime (days)'),
    ('Security_InactiveAutoLockPeriod', '3650', 'Security', 'Lock after this many days without login'),
    ('Security_MaxWrongPasswordCount', '3', 'Security', 'Wrong passwords before lock'),
    ('Domain', '127.0.0.1:3890/DC=example,DC=local', 'Security', 'LDAP host and base after LDAP://'),
    ('RoleSource', 'DOMAIN GROUP', 'Security', 'DOMAIN GROUP: roles from the directory groups'),
    ('PasswordBarPreviousGen', '5', 'Security', 'Previous passwords that may not be reused'),
    ('AutoOPReInvIntegration', 'False', 'Transaction', 'Send reinvestments to OnePortfolio'),
    ('CrCntoOPWSettleDate', 'False', 'Transaction', 'Send creations/cancellations to OnePortfolio by settle date'),
    ('PerfFeeEqualisation', 'False', 'Transaction', 'Performance fee equalisation'),
    ('PerfFeeEqualisationRedeem', 'False', 'Transaction', 'Performance fee equalisation on redemption'),
    ('PriceUpload', '/tmp/urserver/PriceUpload/', 'System', 'Folder of PriceUpload.xls')
GO

INSERT INTO dbo.ProcessSequenceSdf (qScriptID, RootScript, ScriptDesc, Sequence, LastKeyInDate, LastKeyInBy)
VALUES ('SodChangeBizDate', 'SOD', 'Change business date', 1, '2026-12-01', 'admin'),
    ('SodUpdDormantAccount', 'SOD', 'Update dormant accounts', 2, '2026-12-01', 'admin'),
    ('SodAutoRedeemMaturedFund', 'SOD', 'Redeem matured funds', 3, '2026-12-01', 'admin'),
    ('SodCompleteSOD', 'SOD', 'Complete start of day', 4, '2026-12-01', 'admin'),
    ('SodAccByFundHst', 'SOD', 'Account by fund history', 0, '2026-12-01', 'admin'),
    ('EodUnitPriceUpload', 'EOD', 'Unit prices from OnePortfolio', 5, '2026-12-01', 'admin'),
    ('EodFilePriceUpload', 'EOD', 'Unit prices from file', 0, '2026-12-01', 'admin'),
    ('EodBatchProcessing', 'EOD', 'Batch processing', 6, '2026-12-01', 'admin'),
    ('EodExecDistEvent', 'EOD', 'Income distribution', 7, '2026-12-01', 'admin'),
    ('EodExecReInvProcess', 'EOD', 'Reinvestment', 8, '2026-12-01', 'admin'),
    ('EodOPCrCnIntegration', 'EOD', 'Units and amounts to OnePortfolio', 9, '2026-12-01', 'admin'),
    ('EodAccByFundHst', 'EOD', 'Account by fund history', 10, '2026-12-01', 'admin'),
    ('EodCompleteEOD', 'EOD', 'Complete end of day', 11, '2026-12-01', 'admin'),
    ('EomAccByFundHst', 'EOM', 'Account by fund history', 1, '2026-12-01', 'admin'),
    ('EomAgentCommPair', 'EOM', 'Agent commission pairs', 2, '2026-12-01', 'admin'),
    ('EomAgentAccHstCalculation', 'EOM', 'Agent account history', 3, '2026-12-01', 'admin'),
    ('EomAgentOverrideCalc', 'EOM', 'Agent overrides', 4, '2026-12-01', 'admin'),
    ('EomAgentAUMListing', 'EOM', 'Agent AUM listing', 5, '2026-12-01', 'admin'),
    ('EomAgentTrailerCalc', 'EOM', 'Agent trailer fees', 6, '2026-12-01', 'admin'),
    ('EomRollAgentPayment', 'EOM', 'Roll agent payments', 7, '2026-12-01', 'admin'),
    ('EomUpdateClosingDate', 'EOM', 'Record the closing date', 8, '2026-12-01', 'admin'),
    ('EomPP', 'EOM', 'End of month-end steps', 9, '2026-12-01', 'admin')
GO

INSERT INTO dbo.aaAAACommonHolidaySdf (qComHolidayID, ComHolidayDesc, ComHolidayDate, qCountryID, KeyInDate, KeyInBy)
VALUES ('CH000001', 'New Year', '0101', 'MY', '2026-01-01', 'admin'),
    ('CH000002', 'Labour Day', '0105', 'MY', '2026-01-01', 'admin'),
    ('CH000003', 'National Day', '3108', 'MY', '2026-01-01', 'admin'),
    ('CH000004', 'Christmas', '2512', 'MY', '2026-01-01', 'admin')
GO

INSERT INTO dbo.aaAAAHolidaySdf (qHolidayCodeID, HolidayDesc, qStateID, HolidayDate, qCountryID, KeyInDate, KeyInBy)
VALUES ('PH000001', 'Malaysia Day', 'ALL', '2026-09-16', 'MY', '2026-01-01', 'admin'),
    ('PH000002', 'Federal Territory Day', 'KUL', '2026-02-01', 'MY', '2026-01-01', 'admin')
GO

INSERT INTO dbo._Users (qUserID, Password, FirstName, LastName, JobTitle, Email, Tel, Mobile, Locked, WrongPasswordCount, Active,
    Dormant, Suspend, PasswordExpiry, CreatedDate, qCompanyID, Reset, LastPasswordChange, StartDate, EndDate, LastLogin,
    LastKeyInDate, LastKeyInBy)
VALUES ('admin', '3AF8311B45F0ADD302C3B21346E3BD1F152DE2F985650782BB7AE5DB626359A055253DF12E8C96408A9FCAF749C34A39696F403C5C665EAA840FD3ACB37C86BC',
    'System', 'Administrator', 'Administrator', 'admin@localhost', '-', '-', 0, 0, 1, 0, 0, 1, '2026-01-01', 'UR01', 0,
    '2026-01-01', '2026-01-01', '2999-12-31', '2026-12-01', '2026-01-01', 'admin')
GO

INSERT INTO dbo.Role (qRole, Title, Description) VALUES ('ADMIN', 'Administrator', 'Full access')
GO

INSERT INTO dbo.UserRole (qUserID, qRole) VALUES ('admin', 'ADMIN')
GO

-- ==== dsTransaction ====
-- Tables, views and procedures behind dsTransactionTableAdapters. The columns follow the dsTransaction DataTables.
-- Uses tables of other sections by name: AccountSdf, ClientSdf, FundSdf, AgentSdf, AccountCATSdf.
GO

CREATE TABLE dbo.UnitOrder (
    [qOrderID] nvarchar(15) NOT NULL,
    [TradeDate] datetime NOT NULL DEFAULT (GETDATE()),
    [ValueDate] datetime NOT NULL DEFAULT (GETDATE()),
    [qTrnCode] nvarchar(5) NOT NULL DEFAULT (N''),
    [qFundCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qAccountCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qAgentCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qPlanCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qChargecode] nvarchar(5) NOT NULL DEFAULT (N''),
    [qCampaignCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [ExpSettleDate] datetime NOT NULL DEFAULT (GETDATE()),
    [ActSettleDate] datetime NOT NULL DEFAULT (GETDATE()),
    [SettleMethod] nvarchar(2) NOT NULL DEFAULT (N''),
    [SettleFlag] smallint NOT NULL DEFAULT (0),
    [BankAccountNo] nvarchar(20) NOT NULL DEFAULT (N''),
    [SettleReconKey] nvarchar(50) NOT NULL DEFAULT (N''),
    [OrderUnits] decimal(18,4) NOT NULL DEFAULT (0),
    [OrderPrice] float NOT NULL DEFAULT (0),
    [GrossProceed] decimal(18,4) NOT NULL DEFAULT (0),
    [UPFrCharRate] float NOT NULL DEFAULT (0),
    [UPFrCharAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [GSTAmount] decimal(18,4) NOT NULL DEFAULT (0),
    [BaseCommRate] float NOT NULL DEFAULT (0),
    [BaseCommAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [BankChargesAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [CpgUpFrAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [CpgCommAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [UpfrontRebate] decimal(18,4) NOT NULL DEFAULT (0),
    [CommAdj] decimal(18,4) NOT NULL DEFAULT (0),
    [NetProceed] decimal(18,4) NOT NULL DEFAULT (0),
    [Status] nvarchar(3) NOT NULL DEFAULT (N''),
    [ThirdPartyRefId] nvarchar(50) NOT NULL DEFAULT (N''),
    [EPFTransactionCode] nvarchar(10) NOT NULL DEFAULT (N''),
    [ReleaseControl] nvarchar(2) NOT NULL DEFAULT (N''),
    [Remarks] nvarchar(max) NOT NULL DEFAULT (N''),
    [BreachFlag] smallint NOT NULL DEFAULT (0),
    [BreachDesc] nvarchar(max) NOT NULL DEFAULT (N''),
    [ApprovalRemarks] nvarchar(max) NOT NULL DEFAULT (N''),
    [FullRedemption] bit NOT NULL DEFAULT (0),
    [LastCancelBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastCancelDate] datetime NOT NULL DEFAULT (GETDATE()),
    [LastKeyInBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastKeyInDate] datetime NOT NULL DEFAULT (GETDATE()),
    [LastApprovedBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastApprovedDate] datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_UnitOrder PRIMARY KEY (qOrderID)
)
GO

CREATE TABLE dbo.UnitTrn (
    [qTranID] nvarchar(19) NOT NULL,
    [qOrderID] nvarchar(15) NOT NULL DEFAULT (N''),
    [qSettleID] nvarchar(19) NOT NULL DEFAULT (N''),
    [qChargeCode] nvarchar(5) NOT NULL DEFAULT (N''),
    [qCampaignCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qPlanCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [AccDate] datetime NOT NULL DEFAULT (GETDATE()),
    [ValueDate] datetime NOT NULL DEFAULT (GETDATE()),
    [PayDate] datetime NOT NULL DEFAULT (GETDATE()),
    [RevDate] datetime NOT NULL DEFAULT (GETDATE()),
    [qTrnCode] nvarchar(5) NOT NULL DEFAULT (N''),
    [qFundCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qAccountCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qAgentCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qEventID] nvarchar(15) NOT NULL DEFAULT (N''),
    [TransCost] decimal(18,4) NOT NULL DEFAULT (0),
    [TranUnits] decimal(18,4) NOT NULL DEFAULT (0),
    [CumUnits] decimal(18,4) NOT NULL DEFAULT (0),
    [TranrPrice] float NOT NULL DEFAULT (0),
    [GrossProceed] decimal(18,4) NOT NULL DEFAULT (0),
    [UPFrCharRate] float NOT NULL DEFAULT (0),
    [UPFrCharAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [GSTAmount] decimal(18,4) NOT NULL DEFAULT (0),
    [BaseCommRate] float NOT NULL DEFAULT (0),
    [BaseCommAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [BankChargesAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [CpgUpFrAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [CpgCommAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [UpfrontRebate] decimal(18,4) NOT NULL DEFAULT (0),
    [CommAdj] decimal(18,4) NOT NULL DEFAULT (0),
    [NetProceed] decimal(18,4) NOT NULL DEFAULT (0),
    [ServiceFee] decimal(18,4) NOT NULL DEFAULT (0),
    [EffectiveCancelPrice] decimal(18,4) NOT NULL DEFAULT (0),
    [SettleReconKey] nvarchar(50) NOT NULL DEFAULT (N''),
    [SettleFlag] smallint NOT NULL DEFAULT (0),
    [ReversalFlag] int NOT NULL DEFAULT (0),
    [RevBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastKeyInBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastKeyInDate] datetime NOT NULL DEFAULT (GETDATE()),
    [CummUnitForRedeem] decimal(18,4) NOT NULL DEFAULT (0),
    [ThirdPartyRefId] nvarchar(50) NOT NULL DEFAULT (N''),
    [EPFTransactionCode] nvarchar(10) NOT NULL DEFAULT (N''),
    [ReleaseControl] nvarchar(2) NOT NULL DEFAULT (N''),
    [BankAccountNo] nvarchar(20) NOT NULL DEFAULT (N''),
    [RollCost] bit NOT NULL DEFAULT (0),
    [qMasterID] nvarchar(50) NOT NULL DEFAULT (N''),
    [DistTaxableInc] decimal(18,4) NOT NULL DEFAULT (0),
    [DistLocalTax] decimal(18,4) NOT NULL DEFAULT (0),
    [DistForeignTax] decimal(18,4) NOT NULL DEFAULT (0),
    [DistNonAllowExp] decimal(18,4) NOT NULL DEFAULT (0),
    [DistNonTaxableInc] decimal(18,4) NOT NULL DEFAULT (0),
    [DistDE] decimal(18,4) NOT NULL DEFAULT (0),
    [Remarks] nvarchar(max) NOT NULL DEFAULT (N''),
    [DistUnits] decimal(18,4) NOT NULL DEFAULT (0),
    [DistWTHTax] decimal(18,4) NOT NULL DEFAULT (0),
    [HWM] float NOT NULL DEFAULT (0),
    CONSTRAINT PK_UnitTrn PRIMARY KEY (qTranID)
)
GO

CREATE TABLE dbo.SettlementTrn (
    [qSettleID] nvarchar(19) NOT NULL,
    [qTranID] nvarchar(19) NULL,
    [AccDate] datetime NULL,
    [RevDate] datetime NULL,
    CONSTRAINT PK_SettlementTrn PRIMARY KEY (qSettleID)
)
GO

CREATE TABLE dbo.SwitchPadWrk (
    [qSwitchID] nvarchar(19) NOT NULL,
    [qAccountCode] nvarchar(15) NULL,
    [qAgentCode] nvarchar(15) NULL,
    [qFundFrom] nvarchar(15) NULL,
    [qFundTo] nvarchar(15) NULL,
    [ValueDate] datetime NULL,
    [ValueDateTo] datetime NULL,
    [AccDate] datetime NULL,
    [AccDateTo] datetime NULL,
    [SettleDate] datetime NULL,
    [SettleDateTo] datetime NULL,
    [UnitFrom] decimal(18,4) NULL,
    [UnitTo] decimal(18,4) NULL,
    [ValueFrom] decimal(18,4) NULL,
    [SwitchFee] decimal(18,4) NULL,
    [UPFrCharRate] float NULL,
    [BaseCommRate] float NULL,
    [FullSwitch] bit NULL,
    [status] nvarchar(3) NULL,
    [statusTo] nvarchar(3) NULL,
    [Remarks] nvarchar(max) NULL,
    [LastApprovedBy] nvarchar(50) NULL,
    [LastApprovedDate] datetime NULL,
    [LastCancelBy] nvarchar(50) NULL,
    [LastCancelDate] datetime NULL,
    CONSTRAINT PK_SwitchPadWrk PRIMARY KEY (qSwitchID)
)
GO

CREATE TABLE dbo.TransferPad (
    [qTranID] nvarchar(19) NOT NULL,
    [qFundCode] nvarchar(15) NULL,
    [AccountFrom] nvarchar(15) NULL,
    [AgentFrom] nvarchar(15) NULL,
    [AccountTo] nvarchar(15) NULL,
    [AgentTo] nvarchar(15) NULL,
    [ValueDate] datetime NULL,
    [AccDate] datetime NULL,
    [Units] decimal(18,4) NULL,
    [Value] decimal(18,4) NULL,
    [TransferFee] decimal(18,4) NULL,
    [FullTransfer] bit NULL,
    [ExcludeCost] bit NULL,
    [status] nvarchar(3) NULL,
    [Remarks] nvarchar(max) NULL,
    [LastApprovedBy] nvarchar(50) NULL,
    [LastApprovedDate] datetime NULL,
    [LastCancelBy] nvarchar(50) NULL,
    [LastCancelDate] datetime NULL,
    CONSTRAINT PK_TransferPad PRIMARY KEY (qTranID)
)
GO

CREATE TABLE dbo.TransactionCodeSdf (
    [qTrnCode] nvarchar(5) NOT NULL,
    [TrnDesc] nvarchar(30) NULL,
    [EPFTrnCode] nvarchar(10) NULL,
    [EPFTrnCodeRev] nvarchar(10) NULL,
    [RunNoPrefix] nvarchar(5) NULL,
    [LastKeyInDate] datetime NULL,
    [LastKeyInBy] nvarchar(50) NULL,
    CONSTRAINT PK_TransactionCodeSdf PRIMARY KEY (qTrnCode)
)
GO

CREATE TABLE dbo.UnitPricesTrn (
    [qFundCode] nvarchar(15) NOT NULL,
    [ValueDate] datetime NOT NULL,
    [BuyPrice] float NULL,
    [RedeemPrice] float NULL,
    [ValuePrice] float NULL,
    [ValuePrice12D] float NULL,
    [HWM] float NULL,
    [GrossPerfFeePrice] float NULL,
    [LastKeyInBy] nvarchar(50) NULL,
    [LastKeyInDate] datetime NULL,
    CONSTRAINT PK_UnitPricesTrn PRIMARY KEY (qFundCode, ValueDate)
)
GO

CREATE TABLE dbo.IncomeDistMethodSdf (
    [qAccountCode] nvarchar(15) NOT NULL,
    [qFundCode] nvarchar(15) NOT NULL,
    [DistMethod] nvarchar(5) NULL,
    CONSTRAINT PK_IncomeDistMethodSdf PRIMARY KEY (qAccountCode, qFundCode)
)
GO

CREATE TABLE dbo.IncomeDistributionEvent (
    [qEventID] nvarchar(15) NOT NULL,
    [Description] nvarchar(100) NOT NULL DEFAULT (N''),
    [DistType] nvarchar(50) NOT NULL DEFAULT (N''),
    [DistNo] int NOT NULL DEFAULT (0),
    [qFundCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [EntitlementDate] datetime NOT NULL DEFAULT (GETDATE()),
    [ExDate] datetime NOT NULL DEFAULT (GETDATE()),
    [PaymentDate] datetime NOT NULL DEFAULT (GETDATE()),
    [ReInvestDate] datetime NOT NULL DEFAULT (GETDATE()),
    [GrossDistPerUnit] float NOT NULL DEFAULT (0),
    [DistributionPerUnit] float NOT NULL DEFAULT (0),
    [TotalUnits] decimal(18,4) NOT NULL DEFAULT (0),
    [TaxRate] float NOT NULL DEFAULT (0),
    [ReinvestAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [DividendEqualization] decimal(18,4) NOT NULL DEFAULT (0),
    [TotalDistribution] decimal(18,4) NOT NULL DEFAULT (0),
    [TaxableIncome] decimal(18,4) NOT NULL DEFAULT (0),
    [LocalTaxation] decimal(18,4) NOT NULL DEFAULT (0),
    [ForeignTaxation] decimal(18,4) NOT NULL DEFAULT (0),
    [NonAllowableExp] decimal(18,4) NOT NULL DEFAULT (0),
    [NonTaxableInc] decimal(18,4) NOT NULL DEFAULT (0),
    [NetDistAmount] decimal(18,4) NOT NULL DEFAULT (0),
    [NewUnitPrice] float NOT NULL DEFAULT (0),
    [NAVBeforeDistribution] float NOT NULL DEFAULT (0),
    [WTHTaxRate] float NOT NULL DEFAULT (0),
    [WTHTaxAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [ReinvestUnit] decimal(18,4) NOT NULL DEFAULT (0),
    [WTHTaxUnit] decimal(18,4) NOT NULL DEFAULT (0),
    [Status] nvarchar(5) NOT NULL DEFAULT (N''),
    [StatusDesc] nvarchar(100) NOT NULL DEFAULT (N''),
    [LastExecRecCount] decimal(18,4) NOT NULL DEFAULT (0),
    [TotalRecords] decimal(18,4) NOT NULL DEFAULT (0),
    [LastKeyInBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastKeyInDate] datetime NOT NULL DEFAULT (GETDATE()),
    [LastApprovedBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [LastApprovedDate] datetime NOT NULL DEFAULT (GETDATE()),
    CONSTRAINT PK_IncomeDistributionEvent PRIMARY KEY (qEventID)
)
GO

CREATE TABLE dbo.PerfFeeEqualisationTrn (
    [qEventID] nvarchar(19) NOT NULL,
    [ValueDate] datetime NOT NULL DEFAULT (GETDATE()),
    [AccDate] datetime NOT NULL DEFAULT (GETDATE()),
    [qMasterID] nvarchar(50) NOT NULL DEFAULT (N''),
    [qAccountCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qAgentCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [qFundCode] nvarchar(15) NOT NULL DEFAULT (N''),
    [Units] decimal(18,4) NOT NULL DEFAULT (0),
    [AccountHWM] float NOT NULL DEFAULT (0),
    [FundHWM] float NOT NULL DEFAULT (0),
    [NAVPrice] float NOT NULL DEFAULT (0),
    [GrossPerfFeePrice] float NOT NULL DEFAULT (0),
    [PerfFeeRate] float NOT NULL DEFAULT (0),
    [HurdleRate] float NOT NULL DEFAULT (0),
    [PerfFeePayable] float NOT NULL DEFAULT (0),
    [HurdlePrice] float NOT NULL DEFAULT (0),
    [EqualCreditIssue] float NOT NULL DEFAULT (0),
    [EqualCreditLoss] float NOT NULL DEFAULT (0),
    [ContRedemption] float NOT NULL DEFAULT (0),
    [TrueValuePerShare] float NOT NULL DEFAULT (0),
    [EqualCreditAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [EqualCreditUnit] decimal(18,4) NOT NULL DEFAULT (0),
    [ContRedeemAmt] decimal(18,4) NOT NULL DEFAULT (0),
    [ContRedeemUnit] decimal(18,4) NOT NULL DEFAULT (0),
    [RedeemFlag] bit NOT NULL DEFAULT (0),
    [UploadFlag] nvarchar(2) NOT NULL DEFAULT (N''),
    [KeyInBy] nvarchar(50) NOT NULL DEFAULT (N''),
    [KeyInDate] datetime NOT NULL DEFAULT (GETDATE()),
    [RedeemTrnID] nvarchar(19) NOT NULL DEFAULT (N''),
    [PerfFeePayableAmt] decimal(18,4) NOT NULL DEFAULT (0),
    CONSTRAINT PK_PerfFeeEqualisationTrn PRIMARY KEY (qEventID)
)
GO

CREATE VIEW dbo.pUnitOrderView AS
SELECT o.qOrderID, o.TradeDate, o.ValueDate, o.qTrnCode, o.qFundCode, o.qAccountCode, o.qAgentCode, o.qPlanCode, o.qChargecode, o.qCampaignCode, o.ExpSettleDate, o.ActSettleDate, o.SettleMethod, o.SettleFlag, o.BankAccountNo, o.SettleReconKey, o.OrderUnits, o.OrderPrice, o.GrossProceed, o.UPFrCharRate, o.UPFrCharAmt, o.GSTAmount, o.BaseCommRate, o.BaseCommAmt, o.BankChargesAmt, o.CpgUpFrAmt, o.CpgCommAmt, o.UpfrontRebate, o.CommAdj, o.NetProceed, o.Status, o.ThirdPartyRefId, o.EPFTransactionCode, o.ReleaseControl, o.Remarks, o.BreachFlag, o.BreachDesc, o.ApprovalRemarks, o.FullRedemption, o.LastCancelBy, o.LastCancelDate, o.LastKeyInBy, o.LastKeyInDate, o.LastApprovedBy, o.LastApprovedDate, a.OriAccCode, a.AccountName
FROM dbo.UnitOrder o LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = o.qAccountCode
GO

CREATE VIEW dbo.pvUnitOrderDetails AS
SELECT o.qOrderID, o.TradeDate, o.ValueDate, o.qTrnCode, o.qFundCode, o.qAccountCode, o.qAgentCode, o.qPlanCode, o.qChargecode, o.qCampaignCode, o.ExpSettleDate, o.ActSettleDate, o.SettleMethod, o.SettleFlag, o.BankAccountNo, o.SettleReconKey, o.OrderUnits, o.OrderPrice, o.GrossProceed, o.UPFrCharRate, o.UPFrCharAmt, o.GSTAmount, o.BaseCommRate, o.BaseCommAmt, o.BankChargesAmt, o.CpgUpFrAmt, o.CpgCommAmt, o.UpfrontRebate, o.CommAdj, o.NetProceed, o.Status, o.ThirdPartyRefId, o.EPFTransactionCode, o.ReleaseControl, o.Remarks, o.BreachFlag, o.BreachDesc, o.ApprovalRemarks, o.FullRedemption, o.LastCancelBy, o.LastCancelDate, o.LastKeyInBy, o.LastKeyInDate, o.LastApprovedBy, o.LastApprovedDate, ISNULL(a.AccountName, N'') AS AccountName, ISNULL(a.OriAccCode, N'') AS OriAccCode
FROM dbo.UnitOrder o LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = o.qAccountCode
GO

CREATE VIEW dbo.SwitchPadWrkView AS
SELECT s.qSwitchID, s.qAccountCode, s.qAgentCode, s.qFundFrom, s.qFundTo, s.ValueDate, s.ValueDateTo, s.AccDate, s.AccDateTo, s.SettleDate, s.SettleDateTo, s.UnitFrom, s.UnitTo, s.ValueFrom, s.SwitchFee, s.UPFrCharRate, s.BaseCommRate, s.FullSwitch, s.status, s.statusTo, s.Remarks, s.LastApprovedBy, s.LastApprovedDate, s.LastCancelBy, s.LastCancelDate, a.AccountName, a.OriAccCode, ff.FundName AS FundNameFrom, ft.FundName AS FundNameTo
FROM dbo.SwitchPadWrk s LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = s.qAccountCode
LEFT JOIN dbo.FundSdf ff ON ff.qFundCode = s.qFundFrom LEFT JOIN dbo.FundSdf ft ON ft.qFundCode = s.qFundTo
GO

CREATE VIEW dbo.TransferPadView AS
SELECT t.qTranID, t.qFundCode, t.AccountFrom, t.AgentFrom, t.AccountTo, t.AgentTo, t.ValueDate, t.AccDate, t.Units, t.Value, t.TransferFee, t.FullTransfer, t.ExcludeCost, t.status, t.Remarks, t.LastApprovedBy, t.LastApprovedDate, t.LastCancelBy, t.LastCancelDate, af.AccountName AS AccountNameFrom, tt.AccountName AS AccountNameTo, f.FundName
FROM dbo.TransferPad t LEFT JOIN dbo.AccountSdf af ON af.qAccountCode = t.AccountFrom
LEFT JOIN dbo.AccountSdf tt ON tt.qAccountCode = t.AccountTo LEFT JOIN dbo.FundSdf f ON f.qFundCode = t.qFundCode
GO

-- Transactions that can still be reversed.
CREATE VIEW dbo.UnitTrnReversalView AS
SELECT u.qTranID, u.qOrderID, u.qSettleID, u.qChargeCode, u.qCampaignCode, u.qPlanCode, u.AccDate, u.ValueDate, u.PayDate, u.RevDate, u.qTrnCode, u.qFundCode, u.qAccountCode, u.qAgentCode, u.qEventID, u.TransCost, u.TranUnits, u.CumUnits, u.TranrPrice, u.GrossProceed, u.UPFrCharRate, u.UPFrCharAmt, u.GSTAmount, u.BaseCommRate, u.BaseCommAmt, u.BankChargesAmt, u.CpgUpFrAmt, u.CpgCommAmt, u.UpfrontRebate, u.CommAdj, u.NetProceed, u.ServiceFee, u.EffectiveCancelPrice, u.SettleReconKey, u.SettleFlag, u.ReversalFlag, u.RevBy, u.LastKeyInBy, u.LastKeyInDate, u.CummUnitForRedeem, u.ThirdPartyRefId, u.EPFTransactionCode, u.ReleaseControl, u.BankAccountNo, u.RollCost, u.qMasterID, u.DistTaxableInc, u.DistLocalTax, u.DistForeignTax, u.DistNonAllowExp, u.DistNonTaxableInc, u.DistDE, u.Remarks, u.DistUnits, u.DistWTHTax, u.HWM, a.AccountName, a.OriAccCode, c.TrnDesc
FROM dbo.UnitTrn u LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = u.qAccountCode
LEFT JOIN dbo.TransactionCodeSdf c ON c.qTrnCode = u.qTrnCode
WHERE u.ReversalFlag = 0
GO

-- Unsettled, unreversed transactions with the names of their account holder, fund and agent.
CREATE VIEW dbo.UnsettleUnitTran AS
SELECT u.qTranID, u.qOrderID, u.qSettleID, u.qChargeCode, u.qCampaignCode, u.qPlanCode, u.AccDate, u.ValueDate, u.RevDate, u.qTrnCode, u.qFundCode, u.qAccountCode, u.qAgentCode, u.qEventID, u.TransCost, u.TranUnits, u.CumUnits, u.TranrPrice, u.GrossProceed, u.UPFrCharRate, u.UPFrCharAmt, u.GSTAmount, u.BaseCommRate, u.BaseCommAmt, u.BankChargesAmt, u.UpfrontRebate, u.CommAdj, u.NetProceed, u.SettleFlag, u.ReversalFlag, u.RevBy, u.LastKeyInBy, u.LastKeyInDate, ISNULL(a.AccountName, N'') AS AccountName, u.BankAccountNo, CAST(NULL AS nvarchar(150)) AS BankName, ISNULL(c.Salutation, N'') AS Salutation, ISNULL(c.Surname, N'') AS Surname, ISNULL(c.qClientType, N'') AS qClientType, ISNULL(c.Firstname, N'') AS Firstname, ISNULL(c.OtherName, N'') AS OtherName, ISNULL(f.FundName, N'') AS FundName, CAST(NULL AS nvarchar(50)) AS AgencyName, ISNULL(g.AgentName, N'') AS AgentName, ISNULL(g.Rank, 0) AS Rank
FROM dbo.UnitTrn u LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = u.qAccountCode
LEFT JOIN dbo.ClientSdf c ON c.qClientCode = a.qClientCode LEFT JOIN dbo.FundSdf f ON f.qFundCode = u.qFundCode
LEFT JOIN dbo.AgentSdf g ON g.qAgentCode = u.qAgentCode
WHERE u.SettleFlag = 0 AND u.ReversalFlag = 0
GO

CREATE VIEW dbo.pvPerfFeeEqualisationTrn AS
SELECT p.qEventID, p.ValueDate, p.AccDate, p.qMasterID, p.qAccountCode, p.qAgentCode, p.qFundCode, p.Units, p.AccountHWM, p.FundHWM, p.NAVPrice, p.GrossPerfFeePrice, p.PerfFeeRate, p.HurdleRate, p.PerfFeePayable, p.HurdlePrice, p.EqualCreditIssue, p.EqualCreditLoss, p.ContRedemption, p.TrueValuePerShare, p.EqualCreditAmt, p.EqualCreditUnit, p.ContRedeemAmt, p.ContRedeemUnit, p.RedeemFlag, p.UploadFlag, p.KeyInBy, p.KeyInDate, p.RedeemTrnID, p.PerfFeePayableAmt, ISNULL(a.AccountName, N'') AS AccountName, ISNULL(f.UnitRounding, 0) AS UnitRounding, ISNULL(f.PriceRounding, 0) AS PriceRounding
FROM dbo.PerfFeeEqualisationTrn p LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = p.qAccountCode
LEFT JOIN dbo.FundSdf f ON f.qFundCode = p.qFundCode
GO

-- Prices of each fund on a value date beside those of an earlier date.
CREATE PROCEDURE dbo.sp_GetFundPrice @ValueDate datetime, @LastValueDate datetime, @qFundCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT f.qFundCode, CAST(@ValueDate AS datetime) AS ValueDate, CAST(@LastValueDate AS datetime) AS LastValueDate,
        p.BuyPrice, l.BuyPrice AS LastBuyPrice, p.RedeemPrice, l.RedeemPrice AS LastRedeemPrice,
        p.ValuePrice, l.ValuePrice AS LastValuePrice, p.ValuePrice12D, l.ValuePrice12D AS LastValuePrice12D,
        p.HWM, l.HWM AS LastHWM, p.GrossPerfFeePrice, l.GrossPerfFeePrice AS LastGrossPerfFeePrice
    FROM dbo.FundSdf f
    LEFT JOIN dbo.UnitPricesTrn p ON p.qFundCode = f.qFundCode AND p.ValueDate = @ValueDate
    LEFT JOIN dbo.UnitPricesTrn l ON l.qFundCode = f.qFundCode AND l.ValueDate = @LastValueDate
    WHERE f.qFundCode LIKE @qFundCode
    ORDER BY f.qFundCode
END
GO

-- Units held at a date, less the units of redemption orders still in one of the given statuses
-- (the order being edited left out), and their value at the last redemption price.
CREATE PROCEDURE dbo.sp_GetCurrentUnitnValueForRedeemption @AccDate datetime, @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @StatusList nvarchar(4000), @qOrderID nvarchar(15), @qAgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Units decimal(18,4) = 0
    DECLARE @Pending decimal(18,4) = 0
    DECLARE @Price float = 0
    SELECT @Units = ISNULL(SUM(TranUnits), 0) FROM dbo.UnitTrn
        WHERE qFundCode = @qFundCode AND qAccountCode = @qAccountCode AND qAgentCode = @qAgentCode AND AccDate <= @AccDate
    SELECT @Pending = ISNULL(SUM(ABS(OrderUnits)), 0) FROM dbo.UnitOrder
        WHERE qFundCode = @qFundCode AND qAccountCode = @qAccountCode AND qAgentCode = @qAgentCode AND qTrnCode = 'UR'
        AND qOrderID <> @qOrderID AND Status IN (SELECT Item FROM dbo.fn_GetListArray(@StatusList))
    SELECT @Price = RedeemPrice FROM dbo.UnitPricesTrn
        WHERE qFundCode = @qFundCode AND ValueDate = (SELECT MAX(ValueDate) FROM dbo.UnitPricesTrn WHERE qFundCode = @qFundCode AND ValueDate <= @AccDate)
    SELECT CAST(@Units - @Pending AS decimal(18,4)) AS TotalUnits, CAST((@Units - @Pending) * @Price AS decimal(18,4)) AS TotalValue
END
GO

-- Switches out of a fund per account and agent in the year of the date, up to the date.
CREATE PROCEDURE dbo.sp_GetSwitchCount @qFundCode nvarchar(15), @AccDate datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT qAccountCode, qAgentCode, CAST(COUNT(*) AS int) AS SwitchCount
    FROM dbo.SwitchPadWrk
    WHERE qFundFrom LIKE @qFundCode AND YEAR(AccDate) = YEAR(@AccDate) AND AccDate <= @AccDate
    GROUP BY qAccountCode, qAgentCode
END
GO

-- The transactions of an account with the agent and fund, for the client's statement screen.
CREATE PROCEDURE dbo.sp_ClientView @qAccountCode nvarchar(15), @qAgentCode nvarchar(15), @qFundCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT u.AccDate, u.BankAccountNo, u.BankChargesAmt, u.BaseCommAmt, u.BaseCommRate, u.CommAdj, u.CpgCommAmt, u.CpgUpFrAmt, u.CumUnits, u.CummUnitForRedeem, u.EPFTransactionCode, u.EffectiveCancelPrice, u.GSTAmount, u.GrossProceed, u.LastKeyInBy, u.LastKeyInDate, u.NetProceed, u.PayDate, u.ReleaseControl, u.RevBy, u.RevDate, u.ReversalFlag, u.RollCost, u.ServiceFee, u.SettleFlag, u.SettleReconKey, u.ThirdPartyRefId, u.TranUnits, u.TranrPrice, u.TransCost, u.UPFrCharAmt, u.UPFrCharRate, u.UpfrontRebate, u.ValueDate, u.qAccountCode, u.qAgentCode, u.qCampaignCode, u.qChargeCode, u.qEventID, u.qFundCode, u.qMasterID, u.qOrderID, u.qPlanCode, u.qSettleID, u.qTranID, u.qTrnCode,
        a.OriAccCode, a.AccountName, c.TrnDesc, CAST(ISNULL(o.UPFrCharRate, u.UPFrCharRate) AS float) AS UPFrCharRate1,
        CAST(CASE WHEN u.TranUnits < 0 THEN u.NetProceed - ABS(u.TransCost) ELSE 0 END AS float) AS GnL
    FROM dbo.UnitTrn u
    LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = u.qAccountCode
    LEFT JOIN dbo.TransactionCodeSdf c ON c.qTrnCode = u.qTrnCode
    LEFT JOIN dbo.UnitOrder o ON o.qOrderID = u.qOrderID
    WHERE u.qAccountCode LIKE @qAccountCode AND u.qAgentCode LIKE @qAgentCode AND u.qFundCode LIKE @qFundCode
    ORDER BY u.AccDate, u.qTranID
END
GO

-- Total cost and units of a holding up to a date.
CREATE PROCEDURE dbo.sp_GetAveragePrice @LMCloseDate datetime, @AccDate datetime, @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT CAST(ISNULL(SUM(TransCost), 0) AS decimal(18,4)) AS TTLCost, CAST(ISNULL(SUM(TranUnits), 0) AS decimal(18,4)) AS TTLUnits
    FROM dbo.UnitTrn
    WHERE qFundCode = @qFundCode AND qAccountCode = @qAccountCode AND qAgentCode = @qAgentCode AND AccDate <= @AccDate
END
GO

-- Rolls the running unit balance (CumUnits) of the matching holdings forward from a date.
CREATE PROCEDURE dbo.sp_RollFIFOMethod @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15), @AccDate datetime
AS
BEGIN
    SET NOCOUNT ON
    UPDATE dbo.UnitTrn SET CumUnits = (SELECT SUM(p.TranUnits) FROM dbo.UnitTrn p
            WHERE p.qFundCode = UnitTrn.qFundCode AND p.qAccountCode = UnitTrn.qAccountCode AND p.qAgentCode = UnitTrn.qAgentCode
            AND (p.AccDate < UnitTrn.AccDate OR (p.AccDate = UnitTrn.AccDate AND p.qTranID <= UnitTrn.qTranID)))
    WHERE AccDate >= @AccDate AND qFundCode LIKE @qFundCode AND qAccountCode LIKE @qAccountCode AND qAgentCode LIKE @qAgentCode
END
GO

-- Sets the cost of units leaving a holding from a date to their average cost before the
-- transaction, where the cost still rolls (RollCost).
CREATE PROCEDURE dbo.sp_RollUnitTrnCost @AccDate datetime, @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE dbo.UnitTrn SET TransCost = ROUND(TranUnits * ISNULL((SELECT SUM(p.TransCost) / NULLIF(SUM(p.TranUnits), 0) FROM dbo.UnitTrn p
            WHERE p.qFundCode = UnitTrn.qFundCode AND p.qAccountCode = UnitTrn.qAccountCode AND p.qAgentCode = UnitTrn.qAgentCode
            AND p.AccDate < UnitTrn.AccDate), 0), 2)
    WHERE RollCost = 1 AND TranUnits < 0 AND AccDate >= @AccDate
        AND qFundCode LIKE @qFundCode AND qAccountCode LIKE @qAccountCode AND qAgentCode LIKE @qAgentCode
END
GO

-- A purchase below the fund's minimum (initial or additional) investment is a breach.
CREATE PROCEDURE dbo.spComplianceCheck @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15), @qTrnCode nvarchar(5), @ValDate datetime, @Amount decimal(18,4)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Min decimal(18,4) = 0
    SELECT @Min = CASE WHEN EXISTS (SELECT 1 FROM dbo.UnitTrn u WHERE u.qFundCode = @qFundCode AND u.qAccountCode = @qAccountCode AND u.AccDate <= @ValDate)
        THEN ISNULL(MinAddInvAmt, 0) ELSE ISNULL(MinInitInvAmt, 0) END
        FROM dbo.FundSdf WHERE qFundCode = @qFundCode
    SELECT CAST(CASE WHEN @qTrnCode = 'UP' AND @Amount < @Min THEN 1 ELSE 0 END AS int) AS BreachFlag,
        CAST(CASE WHEN @qTrnCode = 'UP' AND @Amount < @Min THEN CONCAT('Amount is below the minimum investment of ', CAST(@Min AS nvarchar(30))) ELSE '' END AS nvarchar(200)) AS BreachDesc
END
GO

-- Orders, switches and transfers for the approval screen, one row each. Switches and transfers
-- carry no breach, so they appear only when breaches are not asked for.
CREATE PROCEDURE dbo.sp_GetApprovalScreenView @qFundCode nvarchar(15), @qAccountCode nvarchar(15), @qAgentCode nvarchar(15), @StartDate datetime, @EndDate datetime, @Status nvarchar(50), @BreachFlag int
AS
BEGIN
    SET NOCOUNT ON
    SELECT o.qOrderID AS qTranID, o.Status, o.qFundCode AS FundFrom, o.qFundCode AS FundTo, o.qAccountCode AS AccountFrom, a.OriAccCode AS OriFrom,
        a.AccountName AS NameFrom, o.qAccountCode AS AccountTo, a.OriAccCode AS OriTo, a.AccountName AS NameTo, o.qAgentCode AS AgentFrom,
        o.qAgentCode AS AgentTo, a.qCompanyID, CAST(o.GrossProceed AS float) AS GrossProceed, CAST(o.NetProceed AS float) AS Amount,
        CAST(o.UPFrCharAmt + o.GSTAmount AS decimal(18,4)) AS Charges, CAST(o.BankChargesAmt AS decimal(18,4)) AS BankChargesAmt, o.TradeDate,
        CAST(CASE WHEN o.qTrnCode = 'UR' THEN 'REDEEM' ELSE 'PURCHASE' END AS nvarchar(8)) AS TrnCode, o.BankAccountNo,
        CAST(o.BreachFlag AS int) AS BreachFlag, o.BreachDesc, o.ApprovalRemarks, o.SettleReconKey, o.Remarks,
        CAST(o.OrderUnits AS decimal(18,4)) AS Units, CAST(o.OrderPrice AS float) AS Prices, CAST(o.UPFrCharRate AS float) AS SalesChargeRate, o.FullRedemption
    FROM dbo.UnitOrder o LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = o.qAccountCode
    WHERE o.qFundCode LIKE @qFundCode AND o.qAccountCode LIKE @qAccountCode AND o.qAgentCode LIKE @qAgentCode
        AND o.TradeDate BETWEEN @StartDate AND @EndDate AND o.Status LIKE @Status AND o.BreachFlag = @BreachFlag
    UNION ALL
    SELECT s.qSwitchID, s.status, s.qFundFrom, s.qFundTo, s.qAccountCode, a.OriAccCode, a.AccountName, s.qAccountCode, a.OriAccCode, a.AccountName,
        s.qAgentCode, s.qAgentCode, a.qCompanyID, CAST(s.ValueFrom AS float), CAST(s.ValueFrom AS float), CAST(s.SwitchFee AS decimal(18,4)),
        CAST(0 AS decimal(18,4)), s.AccDate, CAST('SWITCH' AS nvarchar(8)), CAST(NULL AS nvarchar(20)), CAST(0 AS int), CAST(NULL AS nvarchar(max)),
        CAST(NULL AS nvarchar(max)), CAST(NULL AS nvarchar(50)), s.Remarks, CAST(s.UnitFrom AS decimal(18,4)), CAST(0 AS float),
        CAST(s.UPFrCharRate AS float), s.FullSwitch
    FROM dbo.SwitchPadWrk s LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = s.qAccountCode
    WHERE s.qFundFrom LIKE @qFundCode AND s.qAccountCode LIKE @qAccountCode AND s.qAgentCode LIKE @qAgentCode
        AND s.AccDate BETWEEN @StartDate AND @EndDate AND s.status LIKE @Status AND @BreachFlag = 0
    UNION ALL
    SELECT t.qTranID, t.status, t.qFundCode, t.qFundCode, t.AccountFrom, af.OriAccCode, af.AccountName, t.AccountTo, tt.OriAccCode, tt.AccountName,
        t.AgentFrom, t.AgentTo, af.qCompanyID, CAST(t.Value AS float), CAST(t.Value AS float), CAST(t.TransferFee AS decimal(18,4)),
        CAST(0 AS decimal(18,4)), t.AccDate, CAST('TRANSFER' AS nvarchar(8)), CAST(NULL AS nvarchar(20)), CAST(0 AS int), CAST(NULL AS nvarchar(max)),
        CAST(NULL AS nvarchar(max)), CAST(NULL AS nvarchar(50)), t.Remarks, CAST(t.Units AS decimal(18,4)), CAST(0 AS float),
        CAST(0 AS float), t.FullTransfer
    FROM dbo.TransferPad t LEFT JOIN dbo.AccountSdf af ON af.qAccountCode = t.AccountFrom LEFT JOIN dbo.AccountSdf tt ON tt.qAccountCode = t.AccountTo
    WHERE t.qFundCode LIKE @qFundCode AND t.AccountFrom LIKE @qAccountCode AND t.AgentFrom LIKE @qAgentCode
        AND t.AccDate BETWEEN @StartDate AND @EndDate AND t.status LIKE @Status AND @BreachFlag = 0
END
GO

-- The EPF orders a user keyed in that still wait for approval.
CREATE PROCEDURE dbo.EPF_LoadTransaction @UserID nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    SELECT o.qOrderID, o.TradeDate, o.ValueDate, o.qTrnCode, o.qFundCode, o.qAccountCode, o.qAgentCode, o.qPlanCode, o.qChargecode, o.qCampaignCode, o.ExpSettleDate, o.ActSettleDate, o.SettleMethod, o.SettleFlag, o.BankAccountNo, o.SettleReconKey, o.OrderUnits, o.OrderPrice, o.GrossProceed, o.UPFrCharRate, o.UPFrCharAmt, o.GSTAmount, o.BaseCommRate, o.BaseCommAmt, o.BankChargesAmt, o.CpgUpFrAmt, o.CpgCommAmt, o.UpfrontRebate, o.CommAdj, o.NetProceed, o.Status, o.ThirdPartyRefId, o.EPFTransactionCode, o.ReleaseControl, o.Remarks, o.BreachFlag, o.BreachDesc, o.ApprovalRemarks, o.FullRedemption, o.LastCancelBy, o.LastCancelDate, o.LastKeyInBy, o.LastKeyInDate, o.LastApprovedBy, o.LastApprovedDate
    FROM dbo.UnitOrder o
    WHERE o.EPFTransactionCode <> '' AND o.Status = 'N' AND o.LastKeyInBy = @UserID
    ORDER BY o.TradeDate, o.qOrderID
END
GO

-- Works out a new ("N") distribution event from the fund's holdings at its entitlement date and
-- marks it ready for reinvestment ("R").
CREATE PROCEDURE dbo.spGenIncomeDistribution @qEventID nvarchar(19), @UserName nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Fund nvarchar(15) = ''
    DECLARE @EntDate datetime = GETDATE()
    DECLARE @DPU float = 0
    DECLARE @Units decimal(18,4) = 0
    DECLARE @Holders int = 0
    SELECT @Fund = qFundCode, @EntDate = EntitlementDate, @DPU = DistributionPerUnit FROM dbo.IncomeDistributionEvent WHERE qEventID = @qEventID
    SELECT @Units = ISNULL(SUM(TranUnits), 0) FROM dbo.UnitTrn WHERE qFundCode = @Fund AND AccDate <= @EntDate
    SELECT @Holders = COUNT(*) FROM (SELECT qAccountCode, qAgentCode FROM dbo.UnitTrn WHERE qFundCode = @Fund AND AccDate <= @EntDate
        GROUP BY qAccountCode, qAgentCode HAVING SUM(TranUnits) > 0) h
    UPDATE dbo.IncomeDistributionEvent SET TotalUnits = @Units, TotalDistribution = ROUND(@Units * @DPU, 2), NetDistAmount = ROUND(@Units * @DPU, 2),
        ReinvestAmt = ROUND(@Units * @DPU, 2), TotalRecords = @Holders, LastExecRecCount = @Holders, Status = 'R',
        StatusDesc = 'Distribution Generated', LastKeyInBy = @UserName, LastKeyInDate = GETDATE()
    WHERE qEventID = @qEventID AND Status = 'N'
END
GO

-- Takes a distribution event back to "N", removing the transactions it created.
CREATE PROCEDURE dbo.spResetIncomeDistribution @qEventID nvarchar(19), @qFundCode nvarchar(15), @ExDate datetime, @UserName nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM dbo.UnitTrn WHERE qEventID = @qEventID AND qFundCode = @qFundCode AND qTrnCode IN ('DI', 'DR')
    UPDATE dbo.IncomeDistributionEvent SET Status = 'N', StatusDesc = 'Reset', TotalUnits = 0, TotalDistribution = 0, NetDistAmount = 0,
        ReinvestAmt = 0, ReinvestUnit = 0, LastExecRecCount = 0, LastKeyInBy = @UserName, LastKeyInDate = GETDATE()
    WHERE qEventID = @qEventID AND qFundCode = @qFundCode
END
GO

-- Units per holding of a fund at a date, with the movement since the earlier date and the
-- holding's distribution method.
CREATE PROCEDURE dbo.spIncomeDistAccUnitsDetails @FromDate datetime, @ToDate datetime, @qFundCode nvarchar(15), @DistMethod nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT u.qFundCode, u.qAccountCode, a.AccountName, u.qAgentCode, ISNULL(m.DistMethod, N'') AS DistMethod,
        CAST(SUM(u.TranUnits) AS decimal(18,4)) AS Units,
        CAST(SUM(CASE WHEN u.AccDate > @FromDate THEN u.TranUnits ELSE 0 END) AS decimal(18,4)) AS MovementUnits
    FROM dbo.UnitTrn u
    LEFT JOIN dbo.AccountSdf a ON a.qAccountCode = u.qAccountCode
    LEFT JOIN dbo.IncomeDistMethodSdf m ON m.qAccountCode = u.qAccountCode AND m.qFundCode = u.qFundCode
    WHERE u.qFundCode LIKE @qFundCode AND u.AccDate <= @ToDate AND ISNULL(m.DistMethod, N'') LIKE @DistMethod
    GROUP BY u.qFundCode, u.qAccountCode, a.AccountName, u.qAgentCode, m.DistMethod
    HAVING SUM(u.TranUnits) > 0
    ORDER BY u.qAccountCode, u.qAgentCode
END
GO

-- Reinvests the events ready for it ("R") up to a date: one DR transaction per holding at the
-- entitlement date, then the event is done ("Y"). Returns one message per event.
CREATE PROCEDURE dbo.spEODUpdateReInvUnit @ReInvDate datetime, @qEventID nvarchar(19), @UserName nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO dbo.UnitTrn (qTranID, qOrderID, qSettleID, qChargeCode, qCampaignCode, qPlanCode, AccDate, ValueDate, PayDate, RevDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, qEventID, TransCost, TranUnits, CumUnits, TranrPrice, GrossProceed, UPFrCharRate, UPFrCharAmt, GSTAmount, BaseCommRate, BaseCommAmt, BankChargesAmt, CpgUpFrAmt, CpgCommAmt, UpfrontRebate, CommAdj, NetProceed, ServiceFee, EffectiveCancelPrice, SettleReconKey, SettleFlag, ReversalFlag, RevBy, LastKeyInBy, LastKeyInDate, CummUnitForRedeem, ThirdPartyRefId, EPFTransactionCode, ReleaseControl, BankAccountNo, RollCost, qMasterID, DistTaxableInc, DistLocalTax, DistForeignTax, DistNonAllowExp, DistNonTaxableInc, DistDE, Remarks, DistUnits, DistWTHTax, HWM)
    SELECT LEFT(CONCAT(e.qEventID, u.qAccountCode), 19),
        N'',
        N'',
        N'',
        N'',
        N'',
        e.ReInvestDate,
        e.ReInvestDate,
        e.ReInvestDate,
        e.ReInvestDate,
        N'DR',
        e.qFundCode,
        u.qAccountCode,
        u.qAgentCode,
        e.qEventID,
        ROUND(SUM(u.TranUnits) * e.DistributionPerUnit, 2),
        CASE WHEN e.NewUnitPrice > 0 THEN ROUND(SUM(u.TranUnits) * e.DistributionPerUnit / e.NewUnitPrice, 4) ELSE 0 END,
        0,
        e.NewUnitPrice,
        ROUND(SUM(u.TranUnits) * e.DistributionPerUnit, 2),
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        ROUND(SUM(u.TranUnits) * e.DistributionPerUnit, 2),
        0,
        0,
        N'',
        0,
        0,
        N'',
        @UserName,
        GETDATE(),
        0,
        N'',
        N'',
        N'',
        N'',
        1,
        e.qEventID,
        0,
        0,
        0,
        0,
        0,
        0,
        N'',
        CASE WHEN e.NewUnitPrice > 0 THEN ROUND(SUM(u.TranUnits) * e.DistributionPerUnit / e.NewUnitPrice, 4) ELSE 0 END,
        0,
        0
    FROM dbo.IncomeDistributionEvent e JOIN dbo.UnitTrn u ON u.qFundCode = e.qFundCode AND u.AccDate <= e.EntitlementDate
    WHERE e.Status = 'R' AND e.ReInvestDate <= @ReInvDate AND e.qEventID LIKE @qEventID
    GROUP BY e.qEventID, e.qFundCode, e.ReInvestDate, e.DistributionPerUnit, e.NewUnitPrice, u.qAccountCode, u.qAgentCode
    HAVING SUM(u.TranUnits) > 0
    SELECT qEventID, CAST(CONCAT('Reinvested on ', CAST(YEAR(ReInvestDate) AS nvarchar(4)), '-', CAST(MONTH(ReInvestDate) AS nvarchar(2)), '-', CAST(DAY(ReInvestDate) AS nvarchar(2))) AS nvarchar(200)) AS Msg
    FROM dbo.IncomeDistributionEvent
    WHERE Status = 'R' AND ReInvestDate <= @ReInvDate AND qEventID LIKE @qEventID
    UPDATE dbo.IncomeDistributionEvent SET Status = 'Y', StatusDesc = 'Reinvested',
        ReinvestUnit = ISNULL((SELECT SUM(t.TranUnits) FROM dbo.UnitTrn t WHERE t.qEventID = IncomeDistributionEvent.qEventID AND t.qTrnCode = 'DR'), 0),
        LastKeyInBy = @UserName, LastKeyInDate = GETDATE()
    WHERE Status = 'R' AND ReInvestDate <= @ReInvDate AND qEventID LIKE @qEventID
END
GO

-- Creates a full redemption order for each holding in a fund of the company that has matured,
-- unless one is already there.
CREATE PROCEDURE dbo.spAutoCreateMaturedFundUROrder @BizDate datetime, @qCompanyID nvarchar(5), @UserName nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @n int = 0
    INSERT INTO dbo.UnitOrder (qOrderID, TradeDate, ValueDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, qPlanCode, qChargecode, qCampaignCode, ExpSettleDate, ActSettleDate, SettleMethod, SettleFlag, BankAccountNo, SettleReconKey, OrderUnits, OrderPrice, GrossProceed, UPFrCharRate, UPFrCharAmt, GSTAmount, BaseCommRate, BaseCommAmt, BankChargesAmt, CpgUpFrAmt, CpgCommAmt, UpfrontRebate, CommAdj, NetProceed, Status, ThirdPartyRefId, EPFTransactionCode, ReleaseControl, Remarks, BreachFlag, BreachDesc, ApprovalRemarks, FullRedemption, LastCancelBy, LastCancelDate, LastKeyInBy, LastKeyInDate, LastApprovedBy, LastApprovedDate)
    SELECT LEFT(CONCAT(N'M', u.qFundCode, u.qAccountCode), 15),
        @BizDate,
        @BizDate,
        N'UR',
        u.qFundCode,
        u.qAccountCode,
        u.qAgentCode,
        N'',
        N'',
        N'',
        @BizDate,
        @BizDate,
        N'',
        0,
        N'',
        N'',
        -1 * SUM(u.TranUnits),
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        N'N',
        N'',
        N'',
        N'',
        N'Auto redemption of matured fund',
        0,
        N'',
        N'',
        1,
        N'',
        @BizDate,
        @UserName,
        GETDATE(),
        N'',
        @BizDate
    FROM dbo.UnitTrn u JOIN dbo.FundSdf f ON f.qFundCode = u.qFundCode
    WHERE f.qCompanyID = @qCompanyID AND f.MaturityDate <= @BizDate AND u.AccDate <= @BizDate
        AND NOT EXISTS (SELECT 1 FROM dbo.UnitOrder o WHERE o.qFundCode = u.qFundCode AND o.qAccountCode = u.qAccountCode
            AND o.qAgentCode = u.qAgentCode AND o.qTrnCode = 'UR' AND o.FullRedemption = 1)
    GROUP BY u.qFundCode, u.qAccountCode, u.qAgentCode
    HAVING SUM(u.TranUnits) > 0
    SET @n = @@ROWCOUNT
    SELECT CAST(CONCAT('Auto Redeem Matured Fund: ', CAST(@n AS nvarchar(10)), ' order(s) created') AS nvarchar(200)) AS Msg
END
GO

-- The transactions of a fund from a date that re-unitisation reverses, latest first.
CREATE PROCEDURE dbo.spGetReUnitisationTranID @qFundCode nvarchar(15), @AccDate datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT qTranID, AccDate FROM dbo.UnitTrn
    WHERE qFundCode = @qFundCode AND AccDate >= @AccDate AND ReversalFlag = 0 AND qTrnCode IN ('UP', 'UR', 'SI', 'SO', 'TI', 'TO')
    ORDER BY AccDate DESC, qTranID DESC
END
GO

-- One pending ("F") equalisation row per holding of the fund at the value date (only the
-- redeeming account when RedeemFlag is 1); the overrides replace the stored prices when not 0.
CREATE PROCEDURE dbo.spGenPerfFeeEqualisation @ValDate datetime, @AccDate datetime, @qFundCode nvarchar(15), @qMasterID nvarchar(50), @UserName nvarchar(50), @qCompanyID nvarchar(5),
    @OvrFundHWM float, @OvrGrossPerfFeePrice float, @NAVPrice float, @RedeemFlag int, @RedeemID nvarchar(19)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @FundHWM float = @OvrFundHWM
    DECLARE @Gross float = @OvrGrossPerfFeePrice
    DECLARE @NAV float = @NAVPrice
    DECLARE @Rate float = 0
    DECLARE @Hurdle float = 0
    DECLARE @Payable float = 0
    SELECT @FundHWM = ISNULL(HWM, 0) FROM dbo.UnitPricesTrn WHERE qFundCode = @qFundCode AND ValueDate = @ValDate AND @OvrFundHWM = 0
    SELECT @Gross = ISNULL(GrossPerfFeePrice, 0) FROM dbo.UnitPricesTrn WHERE qFundCode = @qFundCode AND ValueDate = @ValDate AND @OvrGrossPerfFeePrice = 0
    SELECT @NAV = ISNULL(ValuePrice, 0) FROM dbo.UnitPricesTrn WHERE qFundCode = @qFundCode AND ValueDate = @ValDate AND @NAVPrice = 0
    SELECT @Rate = ISNULL(PerfFeeRate, 0), @Hurdle = ISNULL(HurdleRate, 0) FROM dbo.FundSdf WHERE qFundCode = @qFundCode
    SET @Payable = CASE WHEN @Gross > @FundHWM THEN (@Gross - @FundHWM) * @Rate / 100 ELSE 0 END
    DELETE FROM dbo.PerfFeeEqualisationTrn WHERE qFundCode = @qFundCode AND ValueDate = @ValDate AND UploadFlag = 'F' AND RedeemFlag = @RedeemFlag
    INSERT INTO dbo.PerfFeeEqualisationTrn (qEventID, ValueDate, AccDate, qMasterID, qAccountCode, qAgentCode, qFundCode, Units, AccountHWM, FundHWM, NAVPrice, GrossPerfFeePrice, PerfFeeRate, HurdleRate, PerfFeePayable, HurdlePrice, EqualCreditIssue, EqualCreditLoss, ContRedemption, TrueValuePerShare, EqualCreditAmt, EqualCreditUnit, ContRedeemAmt, ContRedeemUnit, RedeemFlag, UploadFlag, KeyInBy, KeyInDate, RedeemTrnID, PerfFeePayableAmt)
    SELECT LEFT(CONCAT(CASE WHEN @RedeemFlag = 1 THEN N'PR' ELSE N'PE' END, YEAR(@ValDate), RIGHT(CONCAT(N'0', MONTH(@ValDate)), 2), RIGHT(CONCAT(N'0', DAY(@ValDate)), 2), u.qAccountCode), 15),
        @ValDate,
        @AccDate,
        @qMasterID,
        u.qAccountCode,
        u.qAgentCode,
        @qFundCode,
        SUM(u.TranUnits),
        @FundHWM,
        @FundHWM,
        @NAV,
        @Gross,
        @Rate,
        @Hurdle,
        @Payable,
        @FundHWM * (1 + @Hurdle / 100),
        0,
        0,
        0,
        @NAV,
        0,
        0,
        0,
        0,
        @RedeemFlag,
        N'F',
        @UserName,
        GETDATE(),
        @RedeemID,
        ROUND(SUM(u.TranUnits) * @Payable, 2)
    FROM dbo.UnitTrn u
    WHERE u.qFundCode = @qFundCode AND u.AccDate <= @ValDate
        AND (@RedeemFlag = 0 OR u.qAccountCode IN (SELECT r.qAccountCode FROM dbo.UnitTrn r WHERE r.qTranID = @RedeemID))
    GROUP BY u.qAccountCode, u.qAgentCode
    HAVING SUM(u.TranUnits) > 0
END
GO

-- Posts the pending ("F") equalisation rows of a fund and value date as CH transactions and
-- marks them uploaded ("T").
CREATE PROCEDURE dbo.spUpPerfFeeEqualisation @ValDate datetime, @qFundCode nvarchar(15), @qMasterID nvarchar(50), @UserName nvarchar(50), @qCompanyID nvarchar(5)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO dbo.UnitTrn (qTranID, qOrderID, qSettleID, qChargeCode, qCampaignCode, qPlanCode, AccDate, ValueDate, PayDate, RevDate, qTrnCode, qFundCode, qAccountCode, qAgentCode, qEventID, TransCost, TranUnits, CumUnits, TranrPrice, GrossProceed, UPFrCharRate, UPFrCharAmt, GSTAmount, BaseCommRate, BaseCommAmt, BankChargesAmt, CpgUpFrAmt, CpgCommAmt, UpfrontRebate, CommAdj, NetProceed, ServiceFee, EffectiveCancelPrice, SettleReconKey, SettleFlag, ReversalFlag, RevBy, LastKeyInBy, LastKeyInDate, CummUnitForRedeem, ThirdPartyRefId, EPFTransactionCode, ReleaseControl, BankAccountNo, RollCost, qMasterID, DistTaxableInc, DistLocalTax, DistForeignTax, DistNonAllowExp, DistNonTaxableInc, DistDE, Remarks, DistUnits, DistWTHTax, HWM)
    SELECT p.qEventID,
        N'',
        N'',
        N'',
        N'',
        N'',
        p.AccDate,
        p.ValueDate,
        p.ValueDate,
        p.AccDate,
        N'CH',
        p.qFundCode,
        p.qAccountCode,
        p.qAgentCode,
        p.qEventID,
        p.EqualCreditAmt - p.ContRedeemAmt,
        p.EqualCreditUnit - p.ContRedeemUnit,
        0,
        p.NAVPrice,
        p.EqualCreditAmt - p.ContRedeemAmt,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        0,
        p.EqualCreditAmt - p.ContRedeemAmt,
        0,
        0,
        N'',
        0,
        0,
        N'',
        @UserName,
        GETDATE(),
        0,
        N'',
        N'',
        N'',
        N'',
        1,
        p.qMasterID,
        0,
        0,
        0,
        0,
        0,
        0,
        N'',
        0,
        0,
        p.AccountHWM
    FROM dbo.PerfFeeEqualisationTrn p
    WHERE p.qFundCode = @qFundCode AND p.ValueDate = @ValDate AND p.qMasterID LIKE @qMasterID AND p.UploadFlag = 'F'
        AND NOT EXISTS (SELECT 1 FROM dbo.UnitTrn t WHERE t.qTranID = p.qEventID)
    UPDATE dbo.PerfFeeEqualisationTrn SET UploadFlag = 'T', KeyInBy = @UserName, KeyInDate = GETDATE()
    WHERE qFundCode = @qFundCode AND ValueDate = @ValDate AND qMasterID LIKE @qMasterID AND UploadFlag = 'F'
END
GO

-- The account HWM of a transaction: the fund HWM at its date when above the transaction price,
-- else the price.
CREATE PROCEDURE dbo.sp_GetAccHWM @AccDate datetime, @qFundCode nvarchar(15), @qTrnCode nvarchar(5), @qMasterID nvarchar(50), @TranPrice float, @Units float
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @HWM float = @TranPrice
    SELECT @HWM = p.HWM FROM dbo.UnitPricesTrn p
    WHERE p.qFundCode = @qFundCode AND p.HWM > @TranPrice
        AND p.ValueDate = (SELECT MAX(ValueDate) FROM dbo.UnitPricesTrn WHERE qFundCode = @qFundCode AND ValueDate <= @AccDate)
    SELECT CAST(@HWM AS float) AS AccHWM
END
GO

-- The EPF code of a transaction code, or of its reversal.
CREATE PROCEDURE dbo.GetEPFTrnCode @qTrnCode nvarchar(5), @ReversalFlag int
AS
BEGIN
    SET NOCOUNT ON
    SELECT CASE WHEN @ReversalFlag = 0 THEN EPFTrnCode ELSE EPFTrnCodeRev END AS EPFTrnCode
    FROM dbo.TransactionCodeSdf WHERE qTrnCode = @qTrnCode
END
GO

-- Units and amounts created, redeemed and reinvested per fund, value date and settle date, with
-- the equalisation amounts of the value date, for the upload to OnePortfolio; and a zero row for a distribution reset
-- to "N" whose reinvestment date has no transaction left, so that the upload takes its reinvestment back.
CREATE PROCEDURE dbo.pGetCrCnSumbyValueDate @StartDate datetime, @EndDate datetime, @FundUniverse nvarchar(50), @qFundCode nvarchar(15)
AS
BEGIN
    SET NOCOUNT ON
    SELECT u.qFundCode, f.AltFundCode, u.ValueDate, u.PayDate AS SettleDate,
        CAST(0 AS decimal(18,4)) AS UnitsBonus,
        CAST(SUM(CASE WHEN u.qTrnCode IN ('UP', 'SI') THEN u.TranUnits ELSE 0 END) AS decimal(18,4)) AS UnitsCreated,
        CAST(SUM(CASE WHEN u.qTrnCode IN ('UR', 'SO') THEN -1 * u.TranUnits ELSE 0 END) AS decimal(18,4)) AS UnitsRedeem,
        CAST(0 AS decimal(18,4)) AS DollarBonus,
        CAST(SUM(CASE WHEN u.qTrnCode IN ('UP', 'SI') THEN u.NetProceed ELSE 0 END) AS decimal(18,4)) AS DollarCreated,
        CAST(SUM(CASE WHEN u.qTrnCode IN ('UR', 'SO') THEN u.GrossProceed ELSE 0 END) AS decimal(18,4)) AS DollarRedeem,
        CAST(0 AS bit) AS FlagUnitBonus,
        CAST(SUM(CASE WHEN u.qTrnCode = 'DR' THEN u.TranUnits ELSE 0 END) AS decimal(18,4)) AS UnitsReInvest,
        CAST(SUM(CASE WHEN u.qTrnCode = 'DR' THEN u.NetProceed ELSE 0 END) AS decimal(18,4)) AS DollarReinvest,
        CAST(ISNULL((SELECT SUM(p.EqualCreditUnit) FROM dbo.PerfFeeEqualisationTrn p WHERE p.qFundCode = u.qFundCode AND p.ValueDate = u.ValueDate), 0) AS decimal(18,4)) AS EqualCreditUnit,
        CAST(ISNULL((SELECT SUM(p.EqualCreditAmt) FROM dbo.PerfFeeEqualisationTrn p WHERE p.qFundCode = u.qFundCode AND p.ValueDate = u.ValueDate), 0) AS decimal(18,4)) AS EqualCreditAmt,
        CAST(ISNULL((SELECT SUM(p.ContRedeemUnit) FROM dbo.PerfFeeEqualisationTrn p WHERE p.qFundCode = u.qFundCode AND p.ValueDate = u.ValueDate), 0) AS decimal(18,4)) AS ContRedeemUnit,
        CAST(ISNULL((SELECT SUM(p.ContRedeemAmt) FROM dbo.PerfFeeEqualisationTrn p WHERE p.qFundCode = u.qFundCode AND p.ValueDate = u.ValueDate), 0) AS decimal(18,4)) AS ContRedeemAmt,
        CAST(ISNULL((SELECT SUM(p.PerfFeePayableAmt) FROM dbo.PerfFeeEqualisationTrn p WHERE p.qFundCode = u.qFundCode AND p.ValueDate = u.ValueDate), 0) AS decimal(18,4)) AS PerfFeePayableAmt
    FROM dbo.UnitTrn u JOIN dbo.FundSdf f ON f.qFundCode = u.qFundCode
    WHERE u.ValueDate BETWEEN @StartDate AND @EndDate AND u.qFundCode LIKE @qFundCode AND ISNULL(f.FundUniverse, N'') LIKE @FundUniverse
    GROUP BY u.qFundCode, f.AltFundCode, u.ValueDate, u.PayDate
    UNION ALL
    SELECT DISTINCT e.qFundCode, f.AltFundCode, e.ReInvestDate, e.ReInvestDate, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0
    FROM dbo.IncomeDistributionEvent e JOIN dbo.FundSdf f ON f.qFundCode = e.qFundCode
    WHERE e.Status = 'N' AND e.StatusDesc = 'Reset' AND e.ReInvestDate BETWEEN @StartDate AND @EndDate AND e.qFundCode LIKE @qFundCode
        AND ISNULL(f.FundUniverse, N'') LIKE @FundUniverse
        AND NOT EXISTS (SELECT 1 FROM dbo.UnitTrn x WHERE x.qFundCode = e.qFundCode AND x.ValueDate = e.ReInvestDate)
    ORDER BY 1, 3, 4
END
GO

-- Transaction codes (RunNoPrefix goes into running numbers; the EPF codes are left blank).
INSERT INTO dbo.TransactionCodeSdf (qTrnCode, TrnDesc, EPFTrnCode, EPFTrnCodeRev, RunNoPrefix, LastKeyInDate, LastKeyInBy) VALUES
    (N'UP', N'Purchase', N'', N'', N'P', GETDATE(), N'system'),
    (N'UR', N'Redemption', N'', N'', N'R', GETDATE(), N'system'),
    (N'UC', N'Purchase Cancellation', N'', N'', N'C', GETDATE(), N'system'),
    (N'SI', N'Switch In', N'', N'', N'SI', GETDATE(), N'system'),
    (N'SO', N'Switch Out', N'', N'', N'SO', GETDATE(), N'system'),
    (N'TI', N'Transfer In', N'', N'', N'TI', GETDATE(), N'system'),
    (N'TO', N'Transfer Out', N'', N'', N'TO', GETDATE(), N'system'),
    (N'DI', N'Income Distribution', N'', N'', N'DI', GETDATE(), N'system'),
    (N'DR', N'Distribution Reinvestment', N'', N'', N'DR', GETDATE(), N'system'),
    (N'CH', N'Performance Fee Equalisation', N'', N'', N'CH', GETDATE(), N'system')
GO
