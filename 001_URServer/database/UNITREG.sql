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

-- Plain form without dynamic SQL: code/description rows of @TableName, for the tables of this section listed
-- here; only the row whose code is @Key when @Key is given. The column list, @Option, criteria, order and filter are not applied.
CREATE PROCEDURE dbo.sp_ComponentDefaultLookUp @ColumnsList nvarchar(max) = NULL, @TableName nvarchar(100), @Option int = 0,
    @Key nvarchar(100) = NULL, @Criteria nvarchar(max) = NULL, @OrderBy nvarchar(200) = NULL, @FilterBy nvarchar(200) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT qCompanyID AS Code, CompanyName AS Description FROM dbo.aaAAACompanySdf WHERE @TableName = 'aaAAACompanySdf' AND qCompanyID = ISNULL(@Key, qCompanyID)
    UNION ALL SELECT qRole, Title FROM dbo.Role WHERE @TableName = 'Role' AND qRole = ISNULL(@Key, qRole)
    UNION ALL SELECT qPermission, CtrlDesc FROM dbo.Permission WHERE @TableName = 'Permission' AND qPermission = ISNULL(@Key, qPermission)
    UNION ALL SELECT qUserID, CONCAT(FirstName, ' ', LastName) FROM dbo._Users WHERE @TableName = '_Users' AND qUserID = ISNULL(@Key, qUserID)
    UNION ALL SELECT S_Type, S_TypeDesc FROM dbo._SettingCategory WHERE @TableName = '_SettingCategory' AND S_Type = ISNULL(@Key, S_Type)
    UNION ALL SELECT qScriptID, ScriptDesc FROM dbo.ProcessSequenceSdf WHERE @TableName = 'ProcessSequenceSdf' AND qScriptID = ISNULL(@Key, qScriptID)
    ORDER BY Code
END
GO

-- Plain form without dynamic SQL, as sp_ComponentDefaultLookUp, with the table name in each row.
CREATE PROCEDURE dbo.sp_DynamicLoopUp @ColumnsList nvarchar(max) = NULL, @TableName nvarchar(100),
    @Key nvarchar(100) = NULL, @Criteria nvarchar(max) = NULL, @OrderBy nvarchar(200) = NULL, @FilterBy nvarchar(200) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT CAST(@TableName AS nvarchar(100)) AS TableName, qCompanyID AS Code, CompanyName AS Description FROM dbo.aaAAACompanySdf WHERE @TableName = 'aaAAACompanySdf' AND qCompanyID = ISNULL(@Key, qCompanyID)
    UNION ALL SELECT CAST(@TableName AS nvarchar(100)), qRole, Title FROM dbo.Role WHERE @TableName = 'Role' AND qRole = ISNULL(@Key, qRole)
    UNION ALL SELECT CAST(@TableName AS nvarchar(100)), qPermission, CtrlDesc FROM dbo.Permission WHERE @TableName = 'Permission' AND qPermission = ISNULL(@Key, qPermission)
    UNION ALL SELECT CAST(@TableName AS nvarchar(100)), qUserID, CONCAT(FirstName, ' ', LastName) FROM dbo._Users WHERE @TableName = '_Users' AND qUserID = ISNULL(@Key, qUserID)
    UNION ALL SELECT CAST(@TableName AS nvarchar(100)), S_Type, S_TypeDesc FROM dbo._SettingCategory WHERE @TableName = '_SettingCategory' AND S_Type = ISNULL(@Key, S_Type)
    UNION ALL SELECT CAST(@TableName AS nvarchar(100)), qScriptID, ScriptDesc FROM dbo.ProcessSequenceSdf WHERE @TableName = 'ProcessSequenceSdf' AND qScriptID = ISNULL(@Key, qScriptID)
    ORDER BY Code
END
GO

-- Plain form without dynamic SQL: deletes the row whose key column @Col equals @Key from @TableName, for the
-- single-key tables listed here; @Criteria is not applied. Any other table or column deletes nothing.
CREATE PROCEDURE dbo.sp_DeleteTableRow @TableName nvarchar(100), @Col nvarchar(100), @Key nvarchar(100), @Criteria nvarchar(max) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM dbo.Role WHERE @TableName = 'Role' AND @Col = 'qRole' AND qRole = @Key
    DELETE FROM dbo.Permission WHERE @TableName = 'Permission' AND @Col = 'qPermission' AND qPermission = @Key
    DELETE FROM dbo._UserRestrictedPassword WHERE @TableName = '_UserRestrictedPassword' AND @Col = 'Password' AND Password = @Key
    DELETE FROM dbo._SettingCategory WHERE @TableName = '_SettingCategory' AND @Col = 'S_Type' AND S_Type = @Key
    DELETE FROM dbo._Setting WHERE @TableName = '_Setting' AND @Col = 'S_Name' AND S_Name = @Key
    DELETE FROM dbo.aaAAACompanySdf WHERE @TableName = 'aaAAACompanySdf' AND @Col = 'qCompanyID' AND qCompanyID = @Key
    DELETE FROM dbo.aaAAACommonHolidaySdf WHERE @TableName = 'aaAAACommonHolidaySdf' AND @Col = 'qComHolidayID' AND qComHolidayID = @Key
    DELETE FROM dbo.aaAAAHolidaySdf WHERE @TableName = 'aaAAAHolidaySdf' AND @Col = 'qHolidayCodeID' AND qHolidayCodeID = @Key
    DELETE FROM dbo.ProcessSequenceSdf WHERE @TableName = 'ProcessSequenceSdf' AND @Col = 'qScriptID' AND qScriptID = @Key
    DELETE FROM dbo.aaAAARunningNoPrefSdf WHERE @TableName = 'aaAAARunningNoPrefSdf' AND @Col = 'qPrefix' AND qPrefix = @Key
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
    ('Domain', '127.0.0.1:389/dc=example,dc=org', 'Security', 'LDAP host and base after LDAP://'),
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
