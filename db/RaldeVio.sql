-- RaldeVio dashboard schema: the tables and procedures the program reads.
CREATE TABLE Location (
    LocCode varchar(10) NOT NULL PRIMARY KEY,
    Name varchar(50) NOT NULL,
    IsProductionLocation bit NOT NULL,
    Inactive bit NOT NULL
)
GO
-- BlockOrRow: B for a dashboard tile, R for a row.
CREATE TABLE dsbSections (
    Code varchar(10) NOT NULL PRIMARY KEY,
    Description varchar(50) NOT NULL,
    BlockOrRow char(1) NOT NULL,
    SectionOrder int NOT NULL
)
GO
-- Work in progress per location and section; the colour codes are R, G or Y.
CREATE TABLE DCRWIP (
    LocCode varchar(10) NOT NULL,
    Code varchar(10) NOT NULL,
    UpdateDateUTC datetime NOT NULL,
    LaborHours decimal(12, 2) NULL,
    Amount decimal(12, 2) NULL,
    RepairCount int NULL,
    WDOCount int NULL,
    RepairCountColor char(1) NULL,
    LaborHoursColor char(1) NULL,
    ReadyHours decimal(12, 2) NULL,
    LaborHoursIn decimal(12, 2) NULL,
    LaborHoursOut decimal(12, 2) NULL,
    JobsIn int NULL,
    PRIMARY KEY (LocCode, Code)
)
GO
CREATE TABLE Preferences (
    TechSupportEMailAddress varchar(100) NULL,
    MailServer varchar(100) NULL
)
GO
CREATE TABLE Operator (
    ID varchar(20) NOT NULL PRIMARY KEY,
    EMailAddress varchar(100) NULL
)
GO
-- One row for each location with figures for the section; an empty @LocCode means every location.
CREATE PROCEDURE dbo.DCRLoadDSBBlock @LocCode varchar(10), @Code varchar(10) AS
SELECT LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor
FROM DCRWIP
WHERE Code = @Code AND (@LocCode = '' OR LocCode = @LocCode)
ORDER BY LocCode
GO
-- One row for each R section, summed over the location, or over every location when @LocCode is empty.
CREATE PROCEDURE dbo.DCRLoadDSBRow @LocCode varchar(10) AS
SELECT s.Description, SUM(w.ReadyHours) AS ReadyHours, SUM(w.LaborHoursIn) AS LaborHoursIn,
    SUM(w.LaborHoursOut) AS LaborHoursOut, SUM(w.JobsIn) AS jobsin
FROM dsbSections s
JOIN DCRWIP w ON w.Code = s.Code
WHERE s.BlockOrRow = 'R' AND (@LocCode = '' OR w.LocCode = @LocCode)
GROUP BY s.Code, s.Description, s.SectionOrder
ORDER BY s.SectionOrder
GO
