-- ConsultPro's database: every table and column that the program reads and writes. Keys are
-- AutoNumber; dates are kept as the program writes them and compared by the calendar (JETDATE).
CREATE TABLE Clients (ClientID INTEGER PRIMARY KEY AUTOINCREMENT, ClientName TEXT, Address1 TEXT, Address2 TEXT, Address3 TEXT,
  City TEXT, State TEXT, Zip TEXT, TaxID TEXT, Status TEXT, Notes TEXT, Defaultrate TEXT);
CREATE TABLE Contacts (ContactID INTEGER PRIMARY KEY AUTOINCREMENT, LastName TEXT, MiddleInit TEXT, FirstName TEXT,
  Address1 TEXT, Address2 TEXT, Address3 TEXT, City TEXT, State TEXT, Zip TEXT,
  HomePhoneAC TEXT, HomePhone123 TEXT, HomePhone4567 TEXT, CellPhoneAC TEXT, CellPhone123 TEXT, CellPhone4567 TEXT,
  WorkPhoneAC TEXT, WorkPhone123 TEXT, WorkPhone4567 TEXT, FaxAC TEXT, Fax123 TEXT, Fax4567 TEXT,
  Usertype TEXT, Status TEXT, Notes TEXT, ClientID INTEGER);
CREATE TABLE Projects (ProjectID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT, ClientID INTEGER, ContactID INTEGER,
  StartDate TEXT COLLATE JETDATE, EndDate TEXT COLLATE JETDATE, Type TEXT, HourlyRate INTEGER, Estimate INTEGER,
  UserID INTEGER, Notes TEXT);
CREATE TABLE BillableItems (ItemID INTEGER PRIMARY KEY AUTOINCREMENT, Description TEXT, ProjectID INTEGER, UserID INTEGER,
  Rate INTEGER, NumHours DOUBLE, Notes TEXT, Billed BIT, Paid BIT, ServiceTypeID INTEGER,
  BillDate TEXT COLLATE JETDATE, WorkPerf TEXT COLLATE JETDATE, PayDate TEXT COLLATE JETDATE);
CREATE TABLE Users (UserID INTEGER PRIMARY KEY AUTOINCREMENT, Username TEXT, Pword TEXT, FirstName TEXT, MiddleInit TEXT,
  LastName TEXT, UserType TEXT, Status TEXT, Notes TEXT);
CREATE TABLE Reporting (ReportID INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT, UserID INTEGER, ClientID INTEGER,
  ProjectID INTEGER, DateRange TEXT, StartDate TEXT COLLATE JETDATE, EndDate TEXT COLLATE JETDATE,
  MarkInvoiced TEXT, MarkPaid TEXT, Format TEXT);
CREATE TABLE Invoice (InvoiceID INTEGER PRIMARY KEY AUTOINCREMENT, InvoiceCode TEXT, FileName TEXT, DateGenerated TEXT,
  ReportID INTEGER);
CREATE TABLE MyCompany (CompanyID INTEGER PRIMARY KEY AUTOINCREMENT, CompanyName TEXT, Address1 TEXT, Address2 TEXT,
  Address3 TEXT, City TEXT, State TEXT, Zip TEXT, Logo TEXT);
CREATE TABLE SessionData (license TEXT, VerificationCode TEXT, State TEXT);
