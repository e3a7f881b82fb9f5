-- The company database "Soft1 1112" (Soft1 1112.mdb): every table and column that the screens
-- and the ModFunction routines they call use, one CREATE TABLE per table in alphabetical order,
-- each followed by its seed rows: only what a screen reads and no screen of the program enters.
-- Dates are stored as 'yyyy-mm-dd hh:mm:ss' text in DATETIME columns (the OleDb stand-in's form).
-- Defaults give what the code reads and never writes (e.g. a new room is 'Ready').

CREATE TABLE Table1 (
  Id INTEGER,
  Name TEXT,
  Logo BLOB,
  Nameb TEXT,
  Imageb BLOB
);

CREATE TABLE tblAccountMaster (
  AccountNo TEXT,
  AccountName TEXT,
  Groupp TEXT,
  Address1 TEXT,
  ContactNo1 TEXT,
  CashDisc NUMERIC DEFAULT 0,
  SalesMan TEXT,
  DeleteMode TEXT DEFAULT 'N',
  Status TEXT DEFAULT 'Open'
);
INSERT INTO tblAccountMaster (AccountNo, AccountName, Groupp, Address1, ContactNo1, CashDisc, SalesMan) VALUES
  ('1', 'Anil Traders', 'Sundry Debtors', '5 Market Road', '9800000001', 0, 'Ramesh'),
  ('2', 'Bharat Stores', 'Sundry Debtors', '8 Station Road', '9800000002', 2, 'Ramesh'),
  ('3', 'City Hotel', 'Sundry Debtors', '1 Civil Lines', '9800000003', 0, 'Suresh'),
  ('4', 'Aqua Suppliers', 'Sundry Creditor', 'MIDC Area', '9800000004', 0, '');

-- Students: the enrollment screen's records, also library users (Id 'A' + 7 digits).
CREATE TABLE tblAdmission (
  Id TEXT,
  UserIdNew TEXT,
  UserIdUpdate TEXT,
  SLNo TEXT,
  RollNo TEXT,
  RegnNo TEXT,
  Dated DATETIME,
  Tittle TEXT,
  FirstName TEXT,
  Middle TEXT,
  Surname TEXT,
  Name TEXT,
  Father TEXT,
  Mother TEXT,
  Dob DATETIME,
  AgeOn DATETIME,
  Religion TEXT,
  State TEXT,
  Nationality TEXT,
  Sex TEXT,
  AIRollNo TEXT,
  AIFormNo TEXT,
  AIRank TEXT,
  Category TEXT,
  BranchA TEXT,
  BranchB TEXT,
  BranchC TEXT,
  BranchD TEXT,
  MBoard TEXT,
  MPYear TEXT,
  MMarks TEXT,
  MAttempts TEXT,
  MSubject TEXT,
  IBoard TEXT,
  IPYear TEXT,
  IMarks TEXT,
  IAttempts TEXT,
  ISubject TEXT,
  Qualification TEXT,
  School TEXT,
  Email TEXT,
  DDNo TEXT,
  DDDate DATETIME,
  DDBank TEXT,
  DDCity TEXT,
  CAddress TEXT,
  CCity TEXT,
  CPin TEXT,
  CTelephone TEXT,
  CMobile TEXT,
  PAddress TEXT,
  PCity TEXT,
  PPin TEXT,
  PTelephone TEXT,
  PMobile TEXT,
  LAddress TEXT,
  LCity TEXT,
  LPin TEXT,
  LTelephone TEXT,
  LMobile TEXT,
  Programme TEXT,
  Course TEXT,
  Level1 TEXT,
  AdmittedTo TEXT,
  Caste TEXT,
  Reserve TEXT,
  Handicapped TEXT,
  Backward TEXT,
  Home TEXT,
  InstituteFee TEXT,
  HostelFacility TEXT,
  TransportFacility TEXT,
  Session1 TEXT,
  CRollNo TEXT,
  Batch TEXT,
  Photo BLOB,
  Signature BLOB,
  DeleteMode TEXT DEFAULT 'N',
  DateTime1 DATETIME
);
INSERT INTO tblAdmission (Id, SLNo, RollNo, Dated, Tittle, FirstName, Surname, Name, Father, Dob, Sex, Nationality, Category, BranchA, Session1, Batch, HostelFacility, TransportFacility) VALUES
  ('A0000001', '1', '101', '2011-06-01 00:00:00', 'Ms.', 'Asha', 'Patil', 'Asha Patil', 'Suresh Patil', '1993-02-14 00:00:00', 'Female', 'Indian', 'General', 'Computer Science', '2011-12', 'Morning', 'N', 'N'),
  ('A0000002', '2', '102', '2011-06-01 00:00:00', 'Mr.', 'Rahul', 'Deshmukh', 'Rahul Deshmukh', 'Anil Deshmukh', '1992-09-30 00:00:00', 'Male', 'Indian', 'OBC', 'Mechanical', '2011-12', 'Evening', 'Y', 'N');

-- Student photos and signatures that frmInsertImage loads by admission number: the students of
-- tblAdmission (AdmNo is their Id); its updates reach tblAdmission.
CREATE VIEW tblAdmissionMaster AS SELECT Id AS AdmNo, Photo, Signature FROM tblAdmission;
CREATE TRIGGER tblAdmissionMaster_update INSTEAD OF UPDATE ON tblAdmissionMaster
BEGIN
  UPDATE tblAdmission SET Photo = new.Photo, Signature = new.Signature WHERE Id = old.AdmNo;
END;

-- Book issues: read by the circulation, user-wise issue and most-used screens; no screen writes them.
CREATE TABLE tblBookCirculation (
  FirmId TEXT,
  Category TEXT,
  IssueNo TEXT,
  Dated DATETIME,
  DueDate DATETIME,
  UserNo TEXT,
  Name TEXT,
  AccessionNo TEXT,
  Tittle TEXT,
  Author TEXT,
  AlmirahNo TEXT,
  Renewal NUMERIC DEFAULT 0,
  Received TEXT DEFAULT 'N',
  RDate DATETIME,
  LDays TEXT,
  LFine NUMERIC
);
INSERT INTO tblBookCirculation (FirmId, Category, IssueNo, Dated, DueDate, UserNo, Name, AccessionNo, Tittle, Author, Renewal, Received, RDate) VALUES
  ('1', 'Student', '1', '2011-07-01 00:00:00', '2011-07-15 00:00:00', 'A0000001', 'Asha Patil', '1', 'Malgudi Days', 'R. K. Narayan', 1, 'Y', '2011-07-14 00:00:00'),
  ('1', 'Student', '2', '2011-07-05 00:00:00', '2011-07-19 00:00:00', 'A0000002', 'Rahul Deshmukh', '3', 'Godaan', 'Premchand', 0, 'N', NULL),
  ('1', 'Employee', '3', '2011-07-08 00:00:00', '2011-07-22 00:00:00', 'E0000001', 'Vijay Kumar', '2', 'The Guide', 'R. K. Narayan', 2, 'N', NULL);

CREATE TABLE tblBookingDetails (
  BNo INTEGER,
  Dated DATETIME,
  CheckOut TEXT DEFAULT 'N'
);

CREATE TABLE tblBookMaster (
  AccessionNo TEXT,
  Tittle TEXT,
  Author1 TEXT,
  Author2 TEXT,
  Author3 TEXT,
  Society TEXT,
  Editor TEXT,
  Translator TEXT,
  Publisher TEXT,
  Class TEXT,
  Subject TEXT,
  Available TEXT DEFAULT 'Y',
  Status TEXT DEFAULT 'Continue'
);
INSERT INTO tblBookMaster (AccessionNo, Tittle, Author1, Publisher, Class, Subject, Available) VALUES
  ('1', 'Malgudi Days', 'R. K. Narayan', 'Penguin', 'Fiction', 'English', 'Y'),
  ('2', 'The Guide', 'R. K. Narayan', 'Penguin', 'Fiction', 'English', 'N'),
  ('3', 'Godaan', 'Premchand', 'Rupa', 'Fiction', 'Hindi', 'N'),
  ('4', 'Swami and Friends', 'R. K. Narayan', 'Penguin', 'Fiction', 'English', 'Y');

-- The firm, joined into every printed report (columns as the reports' QryCompany).
CREATE TABLE tblCompany (
  FirmId TEXT,
  FirmCode TEXT,
  FirmName TEXT,
  Prefix TEXT,
  Proprietor TEXT,
  Partner TEXT,
  Address TEXT,
  Address2 TEXT,
  City1 TEXT,
  Distric TEXT,
  State TEXT,
  Pincode TEXT,
  TinNo TEXT,
  CstNo TEXT,
  PhoneNo TEXT,
  MobileNo TEXT,
  DlNo1 TEXT,
  DlNo2 TEXT,
  FaxNo TEXT,
  EmailId TEXT,
  Website TEXT,
  Nature TEXT,
  Status TEXT,
  Logo BLOB,
  Signature1 BLOB,
  FH5 TEXT
);
INSERT INTO tblCompany (FirmId, FirmCode, FirmName, Address, City1, State, Pincode, PhoneNo, MobileNo, EmailId, Status)
VALUES ('1', 'Soft1', 'Sample Hotel and Stores', '12 Main Road', 'Nagpur', 'Maharashtra', '440001', '0712-2500000', '9800000000', 'info@example.com', 'Open');

-- The program's settings, read by loadindividualControl when the main window opens (texts
-- compared with "True"; BackupMinute is a number): one row, each value its column's default.
CREATE TABLE tblControl (
  Ver TEXT DEFAULT '1.0',
  NegativeSalesAlert TEXT DEFAULT 'True',
  GoInLossAlert TEXT DEFAULT 'True',
  DeleteAlert TEXT DEFAULT 'True',
  ExitAlert TEXT DEFAULT 'True',
  SMSFacility TEXT DEFAULT 'False',
  EmailFacility TEXT DEFAULT 'False',
  BarCodeFacility TEXT DEFAULT 'False',
  NegativeSales TEXT DEFAULT 'True',
  GoInLoss TEXT DEFAULT 'True',
  FillVacantInv TEXT DEFAULT 'False',
  UseRecycleBin TEXT DEFAULT 'False',
  BGMusic TEXT DEFAULT 'False',
  VATAfterDisc TEXT DEFAULT 'False',
  BackupMinute INTEGER DEFAULT 30,
  Backup1 TEXT DEFAULT '',
  Backup2 TEXT DEFAULT '',
  PenDriveBackup TEXT DEFAULT 'False',
  TextCase TEXT DEFAULT 'Proper',
  SInvMode TEXT DEFAULT 'Cash',
  PInvMode TEXT DEFAULT 'Cash',
  SDF TEXT DEFAULT 'Sales',
  PDF TEXT DEFAULT 'Purchase',
  CDF TEXT DEFAULT 'Cash',
  MRPDisc TEXT DEFAULT 'False',
  SchemeDisc TEXT DEFAULT 'False',
  BatchNoDropDown TEXT DEFAULT 'True',
  ImageStyleButton TEXT DEFAULT 'False',
  LastSalesDetailsDisplay TEXT DEFAULT 'False',
  LastPurDetailsDisplay TEXT DEFAULT 'False',
  SalesBatchAscending TEXT DEFAULT 'True',
  DisplayLastEntry TEXT DEFAULT 'False',
  ScreenResolution TEXT DEFAULT '1024x768',
  GST TEXT DEFAULT 'True',
  GSTInclusive TEXT DEFAULT 'False',
  CalculateSales2Stock TEXT DEFAULT 'False',
  CalculateSales3Stock TEXT DEFAULT 'False',
  StockMaintenance TEXT DEFAULT 'True',
  LetterHeadPrefix TEXT DEFAULT '',
  SMSCredit TEXT DEFAULT '0',
  EmailCredit TEXT DEFAULT '0',
  BackupOnline TEXT DEFAULT 'False',
  FastTrack TEXT DEFAULT 'False',
  AutoBatch TEXT DEFAULT 'False',
  Scrolling TEXT DEFAULT 'False',
  OpenDefaultPage TEXT DEFAULT 'False',
  TouchPad TEXT DEFAULT 'False',
  SalesPrefix TEXT DEFAULT '',
  AutoDuesInvNo TEXT DEFAULT 'False',
  CompositionScheme TEXT DEFAULT 'False',
  SalesChallanGSTZero TEXT DEFAULT 'False',
  PurchaseChallanGSTZero TEXT DEFAULT 'False',
  GSTAuto125 TEXT DEFAULT 'False',
  SalesGridBatch TEXT DEFAULT 'False',
  DagiLamba TEXT DEFAULT '0',
  Mota TEXT DEFAULT '0',
  DagiMota TEXT DEFAULT '0',
  Mansuri TEXT DEFAULT '0',
  DagiMansuri TEXT DEFAULT '0',
  Moisture TEXT DEFAULT '0',
  Dust TEXT DEFAULT '0',
  Khakhari TEXT DEFAULT '0',
  SalesRateDecimal TEXT DEFAULT '2',
  PurchaseRateDecimal TEXT DEFAULT '2',
  NearExpiryAlert TEXT DEFAULT 'False'
);
INSERT INTO tblControl DEFAULT VALUES;

CREATE TABLE tblCreditNoteMaster (
  InvNo TEXT,
  Dated DATETIME,
  AccountName TEXT,
  Address TEXT,
  InvMode TEXT,
  PayableAmount NUMERIC,
  SalesMan TEXT
);

-- Guests entered by frmGuestMaster.
CREATE TABLE tblCusId (
  CustomerNo INTEGER,
  Name TEXT,
  Age TEXT,
  Address TEXT,
  City1 TEXT,
  Nationality TEXT,
  ContactNo TEXT,
  Identityy TEXT,
  IdNo TEXT,
  Id1 BLOB,
  Id2 BLOB,
  IdPhoto BLOB,
  DeleteMode TEXT DEFAULT 'N',
  DateTime1 DATETIME
);

CREATE TABLE tblDebitNoteMaster (
  InvNo TEXT,
  Dated DATETIME,
  AccountName TEXT,
  Address TEXT,
  InvMode TEXT,
  PayableAmount NUMERIC,
  SalesMan TEXT
);

-- Staff, library users too (Id 'E' + 7 digits).
CREATE TABLE tblEmployee (
  Id TEXT,
  Name TEXT
);
INSERT INTO tblEmployee (Id, Name) VALUES ('E0000001', 'Vijay Kumar');

-- Fee receipts: read by the day book; no screen writes them.
CREATE TABLE tblFeeBook (
  EntryNo INTEGER,
  Dated DATETIME,
  AdmNo TEXT,
  Name TEXT,
  Session1 TEXT,
  Against TEXT,
  Total NUMERIC,
  Branch TEXT
);
INSERT INTO tblFeeBook (EntryNo, Dated, AdmNo, Name, Session1, Against, Total, Branch) VALUES
  (1, '2011-07-01 00:00:00', 'A0000001', 'Asha Patil', '2011-12', 'Tuition Fee', 5000, 'Computer Science'),
  (2, '2011-07-01 00:00:00', 'A0000002', 'Rahul Deshmukh', '2011-12', 'Exam Fee', 750, 'Mechanical');

CREATE TABLE tblFeeBook2 (
  AdmNo TEXT
);

CREATE TABLE tblFeeStatus (
  Id TEXT,
  AdmNo TEXT,
  Name TEXT,
  Branch TEXT,
  Session1 TEXT,
  PaidApr TEXT DEFAULT 'N',
  PaidMay TEXT DEFAULT 'N',
  PaidJun TEXT DEFAULT 'N',
  PaidJul TEXT DEFAULT 'N',
  PaidAug TEXT DEFAULT 'N',
  PaidSep TEXT DEFAULT 'N',
  PaidOct TEXT DEFAULT 'N',
  PaidNov TEXT DEFAULT 'N',
  PaidDec TEXT DEFAULT 'N',
  PaidJan TEXT DEFAULT 'N',
  PaidFeb TEXT DEFAULT 'N',
  PaidMar TEXT DEFAULT 'N'
);

CREATE TABLE tblFeeStructure (
  DevelopmentFee NUMERIC,
  OtherFee NUMERIC,
  CautionMoney NUMERIC,
  MiscellaneousFee NUMERIC,
  HostelFee NUMERIC,
  TransportationFee NUMERIC
);

CREATE TABLE tblFeeStructure2 (
  Session1 TEXT,
  SemesterFee NUMERIC,
  ExamFee NUMERIC
);

CREATE TABLE tblFoodMaster (
  Id INTEGER,
  FCode INTEGER,
  Category TEXT,
  FName TEXT,
  RateFull NUMERIC,
  RateHalf NUMERIC,
  Vat NUMERIC,
  DeleteMode TEXT DEFAULT 'N',
  DateTime1 DATETIME
);

CREATE TABLE tblFoodSaleSummary (
  BNo INTEGER,
  CheckOut TEXT DEFAULT 'N'
);

-- Lookup lists: the screens filter on Groupp (names) or GroupId ('1' branch, '2' category,
-- '4' author, '8' publisher, '13' book title).
CREATE TABLE tblGeneralMaster (
  GroupId TEXT,
  Groupp TEXT,
  Name TEXT
);
INSERT INTO tblGeneralMaster (GroupId, Groupp, Name) VALUES
  ('1', 'Branch', 'Computer Science'),
  ('1', 'Branch', 'Mechanical'),
  ('2', 'Category', 'General'),
  ('2', 'Category', 'OBC'),
  ('4', 'Author', 'R. K. Narayan'),
  ('4', 'Author', 'Premchand'),
  ('8', 'Publisher', 'Penguin'),
  ('8', 'Publisher', 'Rupa'),
  ('13', 'Book', 'Malgudi Days'),
  ('13', 'Book', 'The Guide'),
  ('13', 'Book', 'Godaan'),
  ('13', 'Book', 'Swami and Friends'),
  ('20', 'Room Category', 'Deluxe'),
  ('20', 'Room Category', 'Standard'),
  ('21', 'Floor', 'Ground Floor'),
  ('21', 'Floor', 'First Floor'),
  ('22', 'Nationality', 'Indian'),
  ('22', 'Nationality', 'Other'),
  ('23', 'ID Type', 'Aadhaar Card'),
  ('23', 'ID Type', 'Passport'),
  ('23', 'ID Type', 'Driving Licence'),
  ('24', 'Relation', 'Family'),
  ('24', 'Relation', 'Friends'),
  ('25', 'Booked By', 'Direct'),
  ('25', 'Booked By', 'Travel Agent'),
  ('26', 'Sales Man', 'Ramesh'),
  ('26', 'Sales Man', 'Suresh'),
  ('27', 'Batch', 'Morning'),
  ('27', 'Batch', 'Evening'),
  ('28', 'Session', '2011-12'),
  ('28', 'Session', '2012-13');

-- Sales and purchase groups (the registers' Details From list).
CREATE TABLE tblGroupMaster (
  GroupId TEXT,
  Groupp TEXT,
  Name TEXT,
  Status TEXT DEFAULT 'Open'
);
INSERT INTO tblGroupMaster (GroupId, Groupp, Name) VALUES
  ('1', 'Sales', 'Sales'),
  ('2', 'Purchase', 'Purchase');

-- The guests that frmGuestMaster keeps in tblCusId and has not marked deleted, under the names
-- the room booking's Guest No lookup reads; tblCusId has no Company or Sex.
CREATE VIEW tblGuestMaster AS
  SELECT CustomerNo AS GuestNo, Name AS GuestName, '' AS Company, Address, City1 AS City, '' AS Sex,
    Nationality, ContactNo AS MobileNo, Identityy AS IdType, IdNo
  FROM tblCusId WHERE DeleteMode = 'N';

-- The day book's scratch table.
CREATE TABLE tblLedger (
  InvNo TEXT,
  Dated DATETIME,
  AccountNo TEXT,
  AccountName TEXT,
  AreaSL TEXT,
  Narration TEXT,
  DrAmount NUMERIC,
  Station TEXT,
  CrAmount NUMERIC
);

-- The most-used screen's scratch table.
CREATE TABLE tblMaxUse (
  Id TEXT,
  Name TEXT,
  Total INTEGER
);

CREATE TABLE tblPrintingMaster (
  Pages TEXT,
  Sections TEXT,
  FormatNo TEXT,
  FormatNo2 TEXT,
  FormatNo3 TEXT,
  DuplicateCopies TEXT,
  DosBasedPrinting TEXT
);

CREATE TABLE tblProductMaster (
  ProductId TEXT,
  ProductName TEXT,
  DeleteMode TEXT DEFAULT 'N',
  Status TEXT DEFAULT 'Open'
);
INSERT INTO tblProductMaster (ProductId, ProductName) VALUES
  ('P1', 'Water Jar 20L'),
  ('P2', 'Water Bottle 1L');

CREATE TABLE tblPurchaseMaster (
  PurNo INTEGER,
  InvNo TEXT,
  Dated DATETIME,
  AccountName TEXT,
  Address TEXT,
  InvMode TEXT,
  PayableAmount NUMERIC,
  SalesMan TEXT,
  DF TEXT
);
INSERT INTO tblPurchaseMaster (PurNo, InvNo, Dated, AccountName, Address, InvMode, PayableAmount, SalesMan, DF) VALUES
  (1, 'AS-101', '2011-05-01 00:00:00', 'Aqua Suppliers', 'MIDC Area', 'Credit', 5000, '', 'Purchase'),
  (2, 'AS-117', '2011-05-03 00:00:00', 'Aqua Suppliers', 'MIDC Area', 'Cash', 1250, '', 'Purchase');

-- Water jar deliveries (five product lines a row).
CREATE TABLE tblRetailSale (
  EntryNo TEXT,
  Dated DATETIME,
  AccountNo TEXT,
  AccountName TEXT,
  Address TEXT,
  SalesMan TEXT,
  ProductId1 TEXT, ProductName1 TEXT, BatchId1 TEXT, BatchNo1 TEXT, Qty1 NUMERIC, ReturnQty1 NUMERIC,
  ProductId2 TEXT, ProductName2 TEXT, BatchId2 TEXT, BatchNo2 TEXT, Qty2 NUMERIC, ReturnQty2 NUMERIC,
  ProductId3 TEXT, ProductName3 TEXT, BatchId3 TEXT, BatchNo3 TEXT, Qty3 NUMERIC, ReturnQty3 NUMERIC,
  ProductId4 TEXT, ProductName4 TEXT, BatchId4 TEXT, BatchNo4 TEXT, Qty4 NUMERIC, ReturnQty4 NUMERIC,
  ProductId5 TEXT, ProductName5 TEXT, BatchId5 TEXT, BatchNo5 TEXT, Qty5 NUMERIC, ReturnQty5 NUMERIC,
  Payment NUMERIC,
  Remarks TEXT,
  Transfer TEXT DEFAULT 'N',
  SMS TEXT DEFAULT 'N'
);

-- A new booking checks the guest in.
CREATE TABLE tblRoomBooking (
  BookingNo INTEGER,
  BNo INTEGER,
  Dated DATETIME,
  Arrival DATETIME,
  Departure DATETIME,
  CheckOutDate DATETIME,
  StayHrs TEXT,
  GuestNo TEXT,
  GuestName TEXT,
  Company TEXT,
  Address TEXT,
  City TEXT,
  Sex TEXT,
  Nationality TEXT,
  MobileNo TEXT,
  IdType TEXT,
  IdNo TEXT,
  From1 TEXT,
  To1 TEXT,
  NoofPerson TEXT,
  Male TEXT,
  Female TEXT,
  Children TEXT,
  Relation TEXT,
  Purpose TEXT,
  Plan TEXT,
  Complementary BOOLEAN,
  Bedsheet BOOLEAN,
  Blanket BOOLEAN,
  Towel BOOLEAN,
  Pillow BOOLEAN,
  Sleeper BOOLEAN,
  Remote BOOLEAN,
  AllOut BOOLEAN,
  BookedBy TEXT,
  Commission NUMERIC,
  Tax NUMERIC,
  NetReceivable NUMERIC,
  RoomCategory TEXT,
  RoomNo TEXT,
  RoomCharges NUMERIC,
  Total NUMERIC,
  Disc NUMERIC,
  DiscAmt NUMERIC,
  GST NUMERIC,
  GSTOn TEXT,
  GSTAmt NUMERIC,
  IGST NUMERIC,
  IGSTOn TEXT,
  IGSTAmt NUMERIC,
  CGST NUMERIC,
  CGSTOn TEXT,
  CGSTAmt NUMERIC,
  SGST NUMERIC,
  SGSTOn TEXT,
  SGSTAmt NUMERIC,
  ExtraBed NUMERIC,
  ExtraPerson NUMERIC,
  Laundry NUMERIC,
  OtherCharges NUMERIC,
  ExtraBillingCharges NUMERIC,
  Total2 NUMERIC,
  Advance NUMERIC,
  NetAmount NUMERIC,
  InWords TEXT,
  IDPhoto BLOB,
  Status TEXT DEFAULT 'CheckIn',
  CheckOut TEXT DEFAULT 'N'
);

-- A new room is ready for booking.
CREATE TABLE tblRoomMaster (
  Id INTEGER,
  Groupp TEXT,
  Category TEXT,
  Floor TEXT,
  RoomNo TEXT,
  NoofBed TEXT,
  RoomCharges NUMERIC,
  GST NUMERIC,
  ExtraPersonCharges NUMERIC,
  ExtraBedCharges NUMERIC,
  Status TEXT DEFAULT 'Ready'
);

-- Sales bills (counter, challan, cash memo): read by the registers and day-wise sales; no
-- screen writes them.
CREATE TABLE tblSalesMaster (
  InvNo INTEGER,
  Dated DATETIME,
  AccountName TEXT,
  Address TEXT,
  InvMode TEXT,
  PayableAmount NUMERIC,
  LessAmt NUMERIC,
  SalesMan TEXT,
  DetailsFrom TEXT
);
INSERT INTO tblSalesMaster (InvNo, Dated, AccountName, Address, InvMode, PayableAmount, LessAmt, SalesMan, DetailsFrom) VALUES
  (1, '2011-05-02 00:00:00', 'Anil Traders', '5 Market Road', 'Credit', 1200, 50, 'Ramesh', 'Sales'),
  (2, '2011-05-02 00:00:00', 'City Hotel', '1 Civil Lines', 'Cash', 800, 0, 'Suresh', 'Sales'),
  (3, '2011-05-03 00:00:00', 'Bharat Stores', '8 Station Road', 'Credit', 450, 20, 'Ramesh', 'Sales');

CREATE TABLE tblSalesMaster2 (
  InvNo INTEGER,
  Dated DATETIME,
  AccountName TEXT,
  Address TEXT,
  InvMode TEXT,
  PayableAmount NUMERIC,
  SalesMan TEXT,
  DetailsFrom TEXT
);
INSERT INTO tblSalesMaster2 (InvNo, Dated, AccountName, Address, InvMode, PayableAmount, SalesMan, DetailsFrom) VALUES
  (1, '2011-05-02 00:00:00', 'Anil Traders', '5 Market Road', 'Challan', 300, 'Ramesh', 'Sales');

CREATE TABLE tblSalesMaster3 (
  Dated DATETIME,
  LessAmt NUMERIC,
  PayableAmount NUMERIC
);
INSERT INTO tblSalesMaster3 (Dated, LessAmt, PayableAmount) VALUES
  ('2011-05-02 00:00:00', 10, 200);

-- The SMS gateway of each screen that sends SMS: the retail sale's is the local stand-in
-- (stubs/SmsGateway); the code appends "username=..." to the URL.
CREATE TABLE tblSMSMaster (
  Pages TEXT,
  URL TEXT,
  UName TEXT,
  Pass TEXT,
  SenderId TEXT,
  TempId TEXT,
  SMSTypeNo TEXT
);
INSERT INTO tblSMSMaster (Pages, URL, UName, Pass, SenderId, TempId, SMSTypeNo) VALUES
  ('Retail Sale', 'http://127.0.0.1:18025/sms?', 'demo', 'demo', 'PATHSW', '1', '1');

-- Product batches with their sale rate.
CREATE TABLE tblStockMaster (
  ProductId TEXT,
  ProductName TEXT,
  BatchId TEXT,
  BatchNo1 TEXT,
  SRateA NUMERIC
);
INSERT INTO tblStockMaster (ProductId, ProductName, BatchId, BatchNo1, SRateA) VALUES
  ('P1', 'Water Jar 20L', '1', 'J-01', 30),
  ('P1', 'Water Jar 20L', '2', 'J-02', 30),
  ('P2', 'Water Bottle 1L', '3', 'B-01', 15);
