-- Jelly database schema (SQLite dialect, read by the OleDb stand-in in place of the Access file).
-- It holds the tables and views that the program's own literal SQL and column names use.
-- Tables named only in hidden strings (StringTable.GetString) are not known and are left out.

-- frmAppn.vb (patient and camp register; grid columns of frmAppn.Designer.vb; its list adds a
-- column computed from Rowindex)
CREATE TABLE Patient (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    DateLog DATETIME,
    DOB DATETIME,
    Name TEXT,
    Sex TEXT,
    Age INT,
    AgeUnit TEXT,
    Address TEXT,
    Mobile TEXT,
    Email TEXT,
    Occupation TEXT,
    EntryType TEXT,
    PatientID INT,
    CampOffice TEXT,
    Rowindex INT
);

-- frmDrug2.vb (drug list; drug_name must be unique, the form reads "duplicate value").
-- Delete hides a row by setting drug_name_visible to 0, so new rows start visible.
CREATE TABLE drug_name (
    drug_name_id INTEGER PRIMARY KEY AUTOINCREMENT,
    drug_name TEXT UNIQUE,
    drug_name_ar TEXT,
    drug_generic_name_ar TEXT,
    drug_company_name_ar TEXT,
    drug_generic_name_id INT,
    drug_company_id INT,
    drug_name_visible BIT DEFAULT 1
);

-- frmDrug2.vb
CREATE TABLE drug_company (
    drug_company_id INTEGER PRIMARY KEY AUTOINCREMENT,
    drug_company_name TEXT
);

-- frmDrug2.vb
CREATE TABLE drug_generic_name (
    drug_generic_name_ID INTEGER PRIMARY KEY AUTOINCREMENT,
    drug_generic_name TEXT
);

-- frmDrugBask.vb (columns of frmDrugBask.Designer.vb)
CREATE TABLE Drug (
    [دارو_آی_دی] INTEGER PRIMARY KEY AUTOINCREMENT,
    [نام] TEXT,
    [نام_ژنریک] TEXT,
    [فرم_دارویی] TEXT,
    [نام_شرکت_تجارت] TEXT,
    [نام_سازنده] TEXT,
    [گروه_درد] TEXT,
    [فرم_مصرف] TEXT
);

-- frmMQAdd.vb
CREATE TABLE DataTakenTemp (
    GGr INT,
    TGr TEXT
);

-- frmMQAdd.vb
CREATE TABLE DataGG (
    TGenID INTEGER PRIMARY KEY AUTOINCREMENT,
    GGr TEXT
);

-- frmMQAdd.vb
CREATE TABLE DataCN (
    TGrpID INTEGER PRIMARY KEY AUTOINCREMENT,
    CNam TEXT
);

-- frmMQAdd.vb
CREATE TABLE DataTG (
    TGrID INTEGER PRIMARY KEY AUTOINCREMENT,
    TGr TEXT
);

-- frmMQAdd.vb
CREATE TABLE SifCNTG (
    TGrpID INT,
    TGrID INT
);

-- frmMain.DrugList.vb. The name of its key column is only in hidden strings; the new row's id comes
-- from SQLite's rowid.
CREATE TABLE tblBill (
    NumriCertifikates INT,
    BordroID TEXT,
    KlasaID TEXT,
    SubjectID TEXT,
    ISBN TEXT,
    [Date] DATETIME,
    NoOfBook INT
);

-- frmMain.DrugList.vb
CREATE TABLE tblBordroja (
    BordroID INT,
    KlasaID INT,
    NrCertifikates TEXT
);

-- frmNickDList.vb. Its INSERTs give no column names and the column count (values, the last one
-- always ''); Field1..FieldN are placeholders. Numbers where the import writes Val(...).
CREATE TABLE [001] (
    Field1 TEXT,
    Field2 TEXT,
    Field3 TEXT,
    Field4 DOUBLE,
    Field5 TEXT
);

-- frmNickDList.vb
CREATE TABLE [002] (
    Field1 TEXT,
    Field2 TEXT,
    Field3 TEXT,
    Field4 TEXT,
    Field5 TEXT,
    Field6 TEXT,
    Field7 DOUBLE,
    Field8 TEXT
);

-- frmNickDList.vb
CREATE TABLE [005] (
    Field1 TEXT,
    Field2 DOUBLE,
    Field3 DOUBLE,
    Field4 TEXT
);

-- frmNickDList.vb
CREATE TABLE [006] (
    Field1 DOUBLE,
    Field2 TEXT,
    Field3 DOUBLE,
    Field4 TEXT
);

-- frmNickEdit.vb (texts; Տեքստ must be unique, the form reads "duplicate value").
-- Column order follows btnExport, which writes columns 0-3 (category, text, translation, file)
-- and the import reads them back in that order. Թարգմանչող holds the label text the form shows.
CREATE TABLE [ԲԱՌԱՐԱՆ ԳԸՆԴ Տեքստ] (
    [կարգ] INT,
    [Տեքստ] TEXT UNIQUE,
    [Թարգմանություն] MEMO,
    [ֆ․ID] INT,
    [Թարգմանչող] TEXT,
    ID INTEGER PRIMARY KEY AUTOINCREMENT
);

-- frmNickEdit.vb (files). btnExport writes columns 1-6, which the import reads back as ID to
-- Ծրագիր; the two columns it fills with '' are first and last.
CREATE TABLE [ԲԱՌԱՐԱՆ ԳԸՆԴ Ֆայլեր] (
    [Ֆ․Անուն] TEXT,
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    [Տեսակ] TEXT,
    [Կողմ] TEXT,
    [Տարի] TEXT,
    [Թարգմանություն] TEXT,
    [Ծրագիր] DOUBLE,
    [Սքրինշոթ] TEXT
);

-- frmNickEdit.vb (parts). The import names these 19 columns but gives 23 values, so which value
-- goes where is not known: all but ID are Text.
CREATE TABLE [ԲԱՌԱՐԱՆ ԳԸՆԴ Մաս․] (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    [Տեսակ] TEXT,
    [Ֆ․ID] TEXT,
    [Կարգ] TEXT,
    [Գլուխ] TEXT,
    [Մաս] TEXT,
    [Թեկունդ] TEXT,
    [Խոսք] TEXT,
    [Բառ] TEXT,
    [Գծանկար] TEXT,
    [Անուն] TEXT,
    [Հնարավորություն] TEXT,
    [Գործելակերպ] TEXT,
    [Շարժում] TEXT,
    [Հարձակող] TEXT,
    [Պաշտպան] TEXT,
    [Նկարագրություն] TEXT,
    [Պաշտպան Կադր] TEXT,
    [Հարձ․ կադր] TEXT
);

-- frmNickEdit.vb (components, joined by the form's load query)
CREATE TABLE [ԽՄԲ Ծրագրի բաղադրիչներ] (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    [Ֆայլ] INT
);

-- frmPtFind.vb (columns of frmPtFind.designer.vb)
CREATE TABLE ptmaster (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name TEXT,
    Mobile TEXT,
    Address TEXT
);

-- frmPtFind.vb. No ID or Name of its own: the form's query groups by ID and orders by Name
-- without a table name.
CREATE TABLE ptjanch (
    ptID INT,
    LastViewed DATETIME
);

-- frmPtStat.vb: no table behind its views is named anywhere, so each view selects from a plain
-- table named after it (without "vw"). Columns from the form's chart and grid code.
CREATE TABLE PtAnCr (
    Firma TEXT,
    Period TEXT,
    Compl DOUBLE,
    TotPr DOUBLE,
    TotEx DOUBLE
);
CREATE VIEW vwPtAnCr AS SELECT Firma, Period, Compl, TotPr, TotEx FROM PtAnCr;

-- frmPtStat.vb (table made for the view, see above)
CREATE TABLE PtAnMo (
    Firma TEXT,
    Period TEXT,
    Compl DOUBLE,
    TotPr DOUBLE,
    TotEx DOUBLE
);
CREATE VIEW vwPtAnMo AS SELECT Firma, Period, Compl, TotPr, TotEx FROM PtAnMo;

-- frmPtStat.vb (table made for the view, see above)
CREATE TABLE PtStatTrd (
    SupplName TEXT,
    Total DOUBLE,
    SPravTime DATETIME
);
CREATE VIEW vwPtStatTrd AS SELECT SupplName, Total, SPravTime FROM PtStatTrd;

-- frmPtStat.vb (table made for the view, see above)
CREATE TABLE PtStatSpr (
    SPravID INT,
    Total DOUBLE,
    SPravTime DATETIME
);
CREATE VIEW vwPtStatSpr AS SELECT SPravID, Total, SPravTime FROM PtStatSpr;

-- frmPtStat.vb (table made for the view, see above)
CREATE TABLE PtStatDlv (
    ClientName TEXT,
    Total DOUBLE,
    DELTIME DATETIME
);
CREATE VIEW vwPtStatDlv AS SELECT ClientName, Total, DELTIME FROM PtStatDlv;

-- frmPtStat.vb (table made for the view, see above)
CREATE TABLE PtStatPur (
    [Период] TEXT,
    Total DOUBLE,
    PUDelTime DATETIME
);
CREATE VIEW vwPtStatPur AS SELECT [Период], Total, PUDelTime FROM PtStatPur;

-- frmQAdd.vb
CREATE TABLE tblCore (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    methodD TEXT,
    methodName TEXT,
    NAME TEXT
);

-- frmAbout.vb (login)
CREATE TABLE muser (
    userid TEXT,
    UserPass TEXT,
    UserName TEXT
);

-- frmSMS.vb (saved messages; the form cuts mobile to fit 255 characters)
CREATE TABLE [message] (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    saleDate DATETIME,
    mobile VARCHAR(255),
    item TEXT
);

-- frmSOpt.vb
CREATE TABLE ADN (
    name TEXT,
    nick TEXT
);

-- frmSOpt.vb
CREATE TABLE ADNx (
    name TEXT
);

-- frmSingle.vb, AppHelpers.LookupTableNumber = 2 (names must be unique, the form reads "duplicate")
CREATE TABLE TabSabu (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Sabu TEXT UNIQUE
);

-- frmSingle.vb, LookupTableNumber = 3
CREATE TABLE TabBrandCategory (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    BrandCat TEXT UNIQUE
);

-- frmSingle.vb, LookupTableNumber = 4 (opened from frmDrug2.vb)
CREATE TABLE TabGMType (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    GMType TEXT UNIQUE
);

-- frmSingle.vb, Retries = 5
CREATE TABLE TabOfferName (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    OfferNam TEXT UNIQUE
);

-- frmUpdate.vb (local copy; the longer column list in its download query is the server's table)
CREATE TABLE DrugInfo (
    DrugID INT,
    MainName TEXT,
    DrugName TEXT,
    Barcode TEXT,
    UnitNam TEXT,
    ComName TEXT,
    DrugCode TEXT,
    UnitTxt TEXT,
    MaxUnits TEXT,
    ShapeNam TEXT,
    ComID INT,
    Shape TEXT,
    ShapeID INT,
    UnitID INT
);

-- frmUpdate.vb (the form writes ComNam and reads ComName: both are kept)
CREATE TABLE Compan (
    ComID INTEGER PRIMARY KEY AUTOINCREMENT,
    ComCod TEXT,
    ComNam TEXT,
    ComName TEXT
);

-- frmUpdate.vb
CREATE TABLE DrugShape (
    ShapeID INTEGER PRIMARY KEY AUTOINCREMENT,
    ShapeNam TEXT
);

-- frmUpdate.vb
CREATE TABLE DrugUnit (
    UnitID INTEGER PRIMARY KEY AUTOINCREMENT,
    UnitNam TEXT
);

-- frmUpdate.vb
CREATE TABLE DrugCom (
    DrugNam TEXT,
    ComID INT,
    DrugID INT
);
