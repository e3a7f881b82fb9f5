-- The reports database (SoftReports.mdb): tblReports is the scratch table that frmDayWiseSales
-- and frmRetailSale's Calculate empty and refill (T text, C amounts, D date).

CREATE TABLE tblReports (
  T1 TEXT,
  T2 TEXT,
  T3 TEXT,
  C1 NUMERIC,
  C2 NUMERIC,
  C3 NUMERIC,
  D1 DATETIME
);

-- The firm, as in the company database (no screen reads it from here).
CREATE TABLE tblCompany (FirmId TEXT, FirmCode TEXT, FirmName TEXT, Prefix TEXT, Proprietor TEXT,
  Partner TEXT, Address TEXT, Address2 TEXT, City1 TEXT, Distric TEXT, State TEXT, Pincode TEXT,
  TinNo TEXT, CstNo TEXT, PhoneNo TEXT, MobileNo TEXT, DlNo1 TEXT, DlNo2 TEXT, FaxNo TEXT,
  EmailId TEXT, Website TEXT, Nature TEXT, Status TEXT, Logo BLOB, Signature1 BLOB, FH5 TEXT);
INSERT INTO tblCompany (FirmId, FirmCode, FirmName, Address, City1, State, Pincode, PhoneNo, MobileNo, EmailId, Status)
VALUES ('1', 'Soft1', 'Sample Hotel and Stores', '12 Main Road', 'Nagpur', 'Maharashtra', '440001', '0712-2500000', '9800000000', 'info@example.com', 'Open');
