-- The start database (SoftStart.mdb): the licence row and the users, read by frmLogin.
-- Dates are stored as 'yyyy-mm-dd hh:mm:ss' text in DATETIME columns (the OleDb stand-in's form).

-- The licence: RDDD is the software lock date. It lies in the past, so a fresh install says
-- "Expired! Please contact Software Administator." and ends. Tries and tests make a start
-- database of their own with a later date.
CREATE TABLE tblCategoryType (
  Id INTEGER PRIMARY KEY,
  Pirated TEXT,
  Days INTEGER,
  OpeningDate TEXT,
  LastUserId TEXT,
  SoftCode TEXT,
  YearCode TEXT,
  SavePassword TEXT,
  RDDD DATETIME
);
INSERT INTO tblCategoryType (Id, Pirated, Days, OpeningDate, LastUserId, SoftCode, YearCode, SavePassword, RDDD)
VALUES (1, 'N', 30, '01/01/2010', '', 'Soft1', '1112', 'False', '2012-03-31 00:00:00');

-- No user is shipped: a try or test adds its own (LockingDate after today).
CREATE TABLE tblUserMaster (
  UserId INTEGER PRIMARY KEY,
  UserName TEXT,
  UserCode TEXT,
  Category TEXT,
  Password1 TEXT,
  AnotherPassword TEXT,
  Hints TEXT,
  LockingDays INTEGER,
  LockingDate DATETIME
);

CREATE TABLE tblUserLog (
  UserId INTEGER,
  UserName TEXT,
  LogDateTime DATETIME
);
