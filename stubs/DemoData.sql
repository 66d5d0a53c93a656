-- Demo data for the SQL Server stand-in: two production locations and an inactive one.
INSERT INTO Location (LocCode, Name, IsProductionLocation, Inactive) VALUES ('N01', 'North Shop', 1, 0);
INSERT INTO Location (LocCode, Name, IsProductionLocation, Inactive) VALUES ('S02', 'South Shop', 1, 0);
INSERT INTO Location (LocCode, Name, IsProductionLocation, Inactive) VALUES ('W03', 'West Shop', 1, 1);
GO
INSERT INTO dsbSections (Code, Description, BlockOrRow, SectionOrder) VALUES ('BODY', 'Body', 'B', 1);
INSERT INTO dsbSections (Code, Description, BlockOrRow, SectionOrder) VALUES ('PAINT', 'Paint', 'B', 2);
INSERT INTO dsbSections (Code, Description, BlockOrRow, SectionOrder) VALUES ('DETAIL', 'Detail', 'B', 3);
INSERT INTO dsbSections (Code, Description, BlockOrRow, SectionOrder) VALUES ('TODAY', 'Today', 'R', 1);
INSERT INTO dsbSections (Code, Description, BlockOrRow, SectionOrder) VALUES ('WEEK', 'Week', 'R', 2);
GO
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('N01', 'BODY', '2026-12-01 14:30:00', 120.5, 15400, 12, 3, 'G', 'R');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('N01', 'PAINT', '2026-12-01 14:30:00', 64, 8200, 7, 1, 'Y', 'G');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('N01', 'DETAIL', '2026-12-01 14:30:00', 18, 950, 4, 0, 'R', 'Y');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('S02', 'BODY', '2026-12-02 09:15:00', 88, 10250, 9, 2, 'R', 'G');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('S02', 'PAINT', '2026-12-02 09:15:00', 42, 5100, 5, 0, 'G', 'Y');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, LaborHours, Amount, RepairCount, WDOCount, RepairCountColor, LaborHoursColor) VALUES ('S02', 'DETAIL', '2026-12-02 09:15:00', 11, 600, 3, 1, 'X', 'R');
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, ReadyHours, LaborHoursIn, LaborHoursOut, JobsIn) VALUES ('N01', 'TODAY', '2026-12-01 14:30:00', 35, 48.5, 52, 6);
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, ReadyHours, LaborHoursIn, LaborHoursOut, JobsIn) VALUES ('N01', 'WEEK', '2026-12-01 14:30:00', 140, 210, 198, 25);
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, ReadyHours, LaborHoursIn, LaborHoursOut, JobsIn) VALUES ('S02', 'TODAY', '2026-12-02 09:15:00', 20, 30, 27, 4);
INSERT INTO DCRWIP (LocCode, Code, UpdateDateUTC, ReadyHours, LaborHoursIn, LaborHoursOut, JobsIn) VALUES ('S02', 'WEEK', '2026-12-02 09:15:00', 95, 130, 141, 17);
GO
INSERT INTO Preferences (TechSupportEMailAddress, MailServer) VALUES ('techsupport@raldevio.example', 'localhost');
INSERT INTO Operator (ID, EMailAddress) VALUES ('CONV', 'conv.operator@raldevio.example');
GO
