-- ==== DSOnePortfolio ====
-- The OnePortfolio tables that the DSOnePortfolio adapters read and write, other than BoAAAUPricingTrn.
-- The unit creation, reinvestment and redemption totals that UploadCRCNToOP sends, one row per fund and
-- valuation date; the SettleDate and PerfEqual tables add the settle date (and the performance fee
-- equalisation figures) to the key.
CREATE TABLE dbo.BoAAAUPricingInputTrn (
    qFundCode nvarchar(18) NOT NULL,
    qValDate datetime NOT NULL,
    FlagUnitBonus bit NOT NULL DEFAULT (0),
    FlagUnitOnly bit NOT NULL DEFAULT (0),
    UnitsBonus decimal(24,6) NOT NULL DEFAULT (0),
    UnitsCreated decimal(24,6) NOT NULL DEFAULT (0),
    UnitsReInvest decimal(24,6) NOT NULL DEFAULT (0),
    UnitsRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarBonus decimal(24,6) NOT NULL DEFAULT (0),
    DollarCreated decimal(24,6) NOT NULL DEFAULT (0),
    DollarRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarReinvest decimal(24,6) NOT NULL DEFAULT (0),
    KeyInDate datetime NOT NULL,
    KeyInBy nvarchar(50) NOT NULL,
    CONSTRAINT PK_BoAAAUPricingInputTrn PRIMARY KEY (qFundCode, qValDate)
)
GO
CREATE TABLE dbo.BoAAAUPricingInputTrnSettleDate (
    qFundCode nvarchar(18) NOT NULL,
    qValDate datetime NOT NULL,
    SettleDate datetime NOT NULL,
    FlagUnitBonus bit NOT NULL DEFAULT (0),
    FlagUnitOnly bit NOT NULL DEFAULT (0),
    UnitsBonus decimal(24,6) NOT NULL DEFAULT (0),
    UnitsCreated decimal(24,6) NOT NULL DEFAULT (0),
    UnitsReInvest decimal(24,6) NOT NULL DEFAULT (0),
    UnitsRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarBonus decimal(24,6) NOT NULL DEFAULT (0),
    DollarCreated decimal(24,6) NOT NULL DEFAULT (0),
    DollarRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarReinvest decimal(24,6) NOT NULL DEFAULT (0),
    KeyInDate datetime NOT NULL,
    KeyInBy nvarchar(50) NOT NULL,
    CONSTRAINT PK_BoAAAUPricingInputTrnSettleDate PRIMARY KEY (qFundCode, qValDate, SettleDate)
)
GO
CREATE TABLE dbo.BoAAAUPricingInputTrnPerfEqual (
    qFundCode nvarchar(18) NOT NULL,
    qValDate datetime NOT NULL,
    SettleDate datetime NOT NULL,
    FlagUnitBonus bit NOT NULL DEFAULT (0),
    FlagUnitOnly bit NOT NULL DEFAULT (0),
    FlagRedeemUnitOnly bit NOT NULL DEFAULT (0),
    UnitsBonus decimal(24,6) NOT NULL DEFAULT (0),
    UnitsCreated decimal(24,6) NOT NULL DEFAULT (0),
    UnitsReInvest decimal(24,6) NOT NULL DEFAULT (0),
    UnitsRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarBonus decimal(24,6) NOT NULL DEFAULT (0),
    DollarCreated decimal(24,6) NOT NULL DEFAULT (0),
    DollarRedeem decimal(24,6) NOT NULL DEFAULT (0),
    DollarReinvest decimal(24,6) NOT NULL DEFAULT (0),
    EqualCreditUnit decimal(24,6) NOT NULL DEFAULT (0),
    EqualCreditAmt decimal(24,6) NOT NULL DEFAULT (0),
    ContRedeemUnit decimal(24,6) NOT NULL DEFAULT (0),
    ContRedeemAmt decimal(24,6) NOT NULL DEFAULT (0),
    KeyInDate datetime NOT NULL,
    KeyInBy nvarchar(50) NOT NULL,
    CONSTRAINT PK_BoAAAUPricingInputTrnPerfEqual PRIMARY KEY (qFundCode, qValDate, SettleDate)
)
GO
-- OnePortfolio's own settings (S_Name, S_Value), e.g. UPInputTm1CrMthdA.
CREATE TABLE dbo._Setting (
    S_Name nvarchar(50) NOT NULL PRIMARY KEY,
    S_Value nvarchar(255) NOT NULL DEFAULT ('')
)
GO
-- OnePortfolio's funds, by the registry's alternative fund code.
CREATE TABLE dbo.aaAAAFundSdf (
    qFundCode nvarchar(18) NOT NULL PRIMARY KEY,
    FundName nvarchar(100) NOT NULL DEFAULT ('')
)
GO
INSERT INTO _Setting (S_Name, S_Value) VALUES ('UPInputTm1CrMthdA', 'False')
GO
