-- Schema of the VeldeTor database "GalreRen Challan.mdb", an SQLite file read through the Jet
-- OLE DB stand-in (stubs/Jet). Every table and column the program reads or writes, nothing more.
-- Auto-numbers are INTEGER PRIMARY KEY; dates are TEXT (the program writes dd/MM/yyyy itself);
-- amounts are DOUBLE; text that SQL filters or sorts is COLLATE NOCASE, as Jet compares text.
-- Make an empty database:  sqlite3 "GalreRen Challan.mdb" < Schema.sql

CREATE TABLE AssesseeInfo (
  AssesseeNo         INTEGER PRIMARY KEY,
  Assessee_Name      TEXT COLLATE NOCASE,
  PAN                TEXT COLLATE NOCASE,
  TAN                TEXT COLLATE NOCASE,
  Date_of_Birth      TEXT,
  Status             INTEGER,
  Residential_Status INTEGER,
  Sex                INTEGER,
  Father_Name        TEXT,
  Office_Name        TEXT COLLATE NOCASE,
  Address1           TEXT,
  Address2           TEXT,
  City               TEXT,
  District           TEXT,
  PIN                TEXT,
  State              TEXT,
  STD                TEXT,
  Phone              TEXT,
  Cell               TEXT COLLATE NOCASE,
  email              TEXT,
  Bank               TEXT COLLATE NOCASE,
  Account_No         TEXT,
  Credit_Card        TEXT,
  Credit_Card_No     TEXT,
  File_No            TEXT COLLATE NOCASE,
  Remarks            TEXT,
  Assessee_Group     TEXT COLLATE NOCASE,
  Ward               TEXT,
  IncomeTaxPwd       TEXT,
  IncomeTaxPwdTAN    TEXT,
  HideFlag           INTEGER
);

CREATE TABLE Challan (
  ChallanID        INTEGER PRIMARY KEY,
  AssesseeNo       INTEGER,
  ChallanNo        TEXT COLLATE NOCASE,
  AY               TEXT COLLATE NOCASE,
  Quarter          TEXT,
  ChallanDate      TEXT,
  InstallmentNo    INTEGER,
  TaxApplicable    TEXT,
  TypeOfPayment    TEXT,
  SectionCode      TEXT,
  IncomeTax        DOUBLE,
  Surcharge        DOUBLE,
  EducationCess    DOUBLE,
  Interest         DOUBLE,
  Penalty          DOUBLE,
  Fees234E         DOUBLE,
  Other            DOUBLE,
  Total            DOUBLE,
  EqualizationLevy DOUBLE,
  ChqNo            TEXT,
  ChqDate          TEXT,
  DrawnOnBank      TEXT,
  DateOfPayment    TEXT,
  BankBranchName   TEXT,
  BSRCode          TEXT,
  ChallanSrNo      TEXT,
  AckNo            TEXT,
  EPaymentType     INTEGER
);

CREATE TABLE [Form 26QB] (
  AssesseeNo            INTEGER,
  FY                    TEXT COLLATE NOCASE,
  ForMonth              TEXT COLLATE NOCASE,
  TaxApplicableCode     INTEGER,
  TransfereePAN         TEXT COLLATE NOCASE,
  TransfereePANCatagory TEXT,
  TransfereeName        TEXT,
  MoreThanOneTransferee TEXT,
  TransfereePremises    TEXT,
  TransfereeFlat        TEXT,
  TransfereeRoad        TEXT,
  TransfereeCity        TEXT,
  TransfereeState       TEXT,
  TransfereePIN         DOUBLE,
  TransfereeMobileNo    DOUBLE,
  TransfereeEmailID     TEXT,
  TransferorResident    TEXT,
  TransferorPAN         TEXT COLLATE NOCASE,
  TransferorPANCatagory TEXT,
  MoreThanOneTransferor TEXT,
  TransferorName        TEXT,
  TransferorPremises    TEXT,
  TransferorFlat        TEXT,
  TransferorRoad        TEXT,
  TransferorCity        TEXT,
  TransferorState       TEXT,
  TransferorPIN         DOUBLE,
  TransferorEmailID     TEXT,
  TransferorMobileNo    DOUBLE,
  propertyType          TEXT,
  PropertyPremises      TEXT,
  PropertyFlat          TEXT,
  PropertyRoad          TEXT,
  PropertyCity          TEXT,
  PropertyState         TEXT,
  PropertyPIN           DOUBLE,
  AgreementDate         TEXT,
  TotalConsideration    DOUBLE,
  PaymentType           TEXT,
  Installment           TEXT,
  Lumpsum               TEXT,
  DepositDate           TEXT,
  PaymentMode           INTEGER,
  TotalAmtPaid          DOUBLE,
  TDS                   DOUBLE,
  TDSRate               DOUBLE,
  Interest              DOUBLE,
  Fee                   DOUBLE,
  TotalPayement         DOUBLE,
  AckNo                 DOUBLE
);

CREATE TABLE [Form 26QB Details] (
  AssesseeNo          INTEGER,
  FY                  TEXT COLLATE NOCASE,
  ForMonth            TEXT COLLATE NOCASE,
  SrNo                INTEGER,
  AmtPaid             DOUBLE,
  DateOfPayment       TEXT,
  Rate                DOUBLE,
  AmountOfTaxDeducted DOUBLE,
  DateOfDeduction     TEXT,
  TransfereePAN       TEXT COLLATE NOCASE,
  TransferorPAN       TEXT COLLATE NOCASE
);

CREATE TABLE Margin (
  ID   INTEGER PRIMARY KEY,
  Form TEXT COLLATE NOCASE,
  LM   INTEGER,
  TM   INTEGER
);

CREATE TABLE TDS_ChallanCustomList (
  AssesseeNo  INTEGER,
  SectionCode TEXT
);

CREATE TABLE RegistrationDetails (
  ID                  INTEGER PRIMARY KEY,
  UserID              TEXT COLLATE NOCASE,
  UserLocation        TEXT COLLATE NOCASE,
  UserPassword        TEXT,
  LicenseComputerName TEXT,
  SiteKeyComputerName TEXT,
  SiteKey             TEXT COLLATE NOCASE,
  LicenseKey          TEXT,
  BlockLicense        TEXT,
  IsMultiuser         TEXT
);
