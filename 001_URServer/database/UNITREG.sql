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
-- The mail account: the SMTP server on this machine (port to match the one the start runs). An empty
-- EmailPassword decrypts to an empty password.
INSERT INTO _EmailSetting (qEmailSettingID, EmailAddress, EmailUser, EmailPassword, EmailHost, EmailPort) VALUES
    ('DEFAULT', 'registry@localhost', 'registry', '', '127.0.0.1', 2525)
GO
