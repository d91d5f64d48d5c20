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
-- the equalisation amounts of the value date, for the upload to OnePortfolio.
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
    ORDER BY u.qFundCode, u.ValueDate, u.PayDate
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
