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
    MaturityDate datetime NOT NULL DEFAULT (GETDATE()),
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
