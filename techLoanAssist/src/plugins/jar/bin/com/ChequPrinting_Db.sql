-- Schema of ChequPrinting_Db.mdb (an SQLite database under the .mdb name, see stubs/OleDb).
-- The OleDb stand-in runs this script when the database file does not exist.
-- Tables and columns as notes/schema.md derives them from the code. Text columns compare without
-- case, as Jet does; DATETIME columns come back as DateTime; AutoNumber columns are
-- INTEGER PRIMARY KEY AUTOINCREMENT; money is DOUBLE (Mono.Data.Sqlite reads REAL as Single). Column
-- order matters where the code reads "select *" by position.

BEGIN TRANSACTION;

-- ---- kept in the local file (constrTemp)
CREATE TABLE MultiUser_Path (
    Path            TEXT COLLATE NOCASE
);

CREATE TABLE SerialKey_tb (
    CompId          INTEGER,
    SerialKey       TEXT COLLATE NOCASE,
    LicenceKey      TEXT COLLATE NOCASE,
    ProductCode     TEXT COLLATE NOCASE,
    BuyDate         DATETIME
);

-- ---- company, settings, users
CREATE TABLE Company_Details_tb (
    CompId          INTEGER PRIMARY KEY AUTOINCREMENT,
    Company_Name    TEXT COLLATE NOCASE,
    Company_Address TEXT COLLATE NOCASE,
    PortraitCryNm   TEXT COLLATE NOCASE,
    LandScapCryNm   TEXT COLLATE NOCASE
);

CREATE TABLE Comapany_General_Setting_tb (
    CompId          INTEGER,
    SaveAllow       TEXT COLLATE NOCASE,
    EscapAllow      TEXT COLLATE NOCASE,
    SignAllow       TEXT COLLATE NOCASE,
    chq_text        TEXT COLLATE NOCASE,
    ShowBal         TEXT COLLATE NOCASE,
    PrintUpperCase  TEXT COLLATE NOCASE,
    Auto_Create     TEXT COLLATE NOCASE,
    PrintMode       TEXT COLLATE NOCASE,
    PopUpNegative   TEXT COLLATE NOCASE
);

CREATE TABLE User_List_tb (
    UserID            INTEGER PRIMARY KEY AUTOINCREMENT,
    User_Name         TEXT COLLATE NOCASE,
    User_Password     TEXT COLLATE NOCASE,
    User_Type         TEXT COLLATE NOCASE,
    User_Status       TEXT COLLATE NOCASE,
    User_CreatedBy    INTEGER,
    User_Updatedby    INTEGER,
    User_UpdationDate DATETIME
);

CREATE TABLE User_Control (
    User_Name       TEXT COLLATE NOCASE,
    Cmp_ID          INTEGER,
    Form_Name       TEXT COLLATE NOCASE,
    Desc_Control    TEXT COLLATE NOCASE
);

-- "Select *" read by position: Item(0) the year, Item(1) the status
CREATE TABLE Working_dates (
    wrk_dts         TEXT COLLATE NOCASE,
    wrk_Status      TEXT COLLATE NOCASE,
    User_Id         INTEGER
);

-- "select *" read by position: dr(0), dr(1), dr(2)
CREATE TABLE IdealTime_tb (
    UserID          INTEGER,
    IdleMinutes     INTEGER,
    AutoLogOff      TEXT COLLATE NOCASE
);

CREATE TABLE SMTPdata_tb (
    SMTP_Value      TEXT COLLATE NOCASE,
    Port_No         TEXT COLLATE NOCASE,
    Email_From      TEXT COLLATE NOCASE,
    Email_Pass      TEXT COLLATE NOCASE
);

CREATE TABLE AutoBackUp_db (
    BackUp_Day      TEXT COLLATE NOCASE,
    BackUp_Time     TEXT COLLATE NOCASE,
    BackUp_Path     TEXT COLLATE NOCASE
);

CREATE TABLE UserLog_BackUp_dtls (
    BackUpDate      TEXT COLLATE NOCASE,
    BackUpTime      TEXT COLLATE NOCASE,
    BackupPath      TEXT COLLATE NOCASE
);

-- ---- records
CREATE TABLE Master_City_info (
    Master_ID       INTEGER PRIMARY KEY AUTOINCREMENT,
    Master_City     TEXT COLLATE NOCASE,
    Master_State    TEXT COLLATE NOCASE
);

CREATE TABLE BankDetails_tb (
    Bank_ID         INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_Name       TEXT COLLATE NOCASE,
    Branch_Name     TEXT COLLATE NOCASE,
    Bnk_Address     TEXT COLLATE NOCASE,
    Account_Name    TEXT COLLATE NOCASE,
    Account_No      TEXT COLLATE NOCASE,
    IFSC_Code       TEXT COLLATE NOCASE,
    MICR_Code       TEXT COLLATE NOCASE,
    BSR_Code        TEXT COLLATE NOCASE,
    Opening_Bal     DOUBLE,
    Status          TEXT COLLATE NOCASE,
    Bnk_Phone1      TEXT COLLATE NOCASE,
    Bnk_Phone2      TEXT COLLATE NOCASE,
    Bnk_Email1      TEXT COLLATE NOCASE,
    Bnk_Email2      TEXT COLLATE NOCASE,
    Remark          TEXT COLLATE NOCASE,
    CreatedBy       INTEGER,
    CreationDate    DATETIME,
    UpdatedBy       INTEGER,
    UpdationDate    DATETIME
);

CREATE TABLE Party_Details_tb (
    Party_ID        INTEGER PRIMARY KEY AUTOINCREMENT,
    Party_Name      TEXT COLLATE NOCASE,
    Party_Code      TEXT COLLATE NOCASE,
    Party_AddressB1 TEXT COLLATE NOCASE,
    Party_AddressB2 TEXT COLLATE NOCASE,
    Party_AddressB3 TEXT COLLATE NOCASE,
    Master_ID       INTEGER,
    Party_Pincode   TEXT COLLATE NOCASE,
    Party_Tele1     TEXT COLLATE NOCASE,
    Party_Tele2     TEXT COLLATE NOCASE,
    Party_Mob1      TEXT COLLATE NOCASE,
    Party_Mob2      TEXT COLLATE NOCASE,
    Party_Email1    TEXT COLLATE NOCASE,
    Party_Email2    TEXT COLLATE NOCASE,
    Party_Type      TEXT COLLATE NOCASE,
    Party_Category  TEXT COLLATE NOCASE,
    Cheque_Type     TEXT COLLATE NOCASE,
    Remarks         TEXT COLLATE NOCASE,
    CreatedBy       INTEGER,
    CreationDate    DATETIME
);

CREATE TABLE Deposite_Entry_tb (
    DepositeID      INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_ID         INTEGER,
    Deposite_Date   DATETIME,
    Party_ID        INTEGER,
    Payment_type    TEXT COLLATE NOCASE,
    Deposite_Amt    DOUBLE,
    Bank_Name       TEXT COLLATE NOCASE,
    Branch_Name     TEXT COLLATE NOCASE,
    ChequeNo        TEXT COLLATE NOCASE,
    ChequeDate      DATETIME,
    BackSideDetails TEXT COLLATE NOCASE,
    Remarks         TEXT COLLATE NOCASE,
    Status          TEXT COLLATE NOCASE,
    StatusDate      DATETIME,
    CreatedBy       INTEGER,
    CreationDate    DATETIME,
    UpdatedBy       INTEGER,
    UpdationDate    DATETIME
);

CREATE TABLE IssueCheque_Entry_tb (
    Issu_ChqID      INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_ID         INTEGER,
    Party_ID        INTEGER,
    PDC_ID          INTEGER,
    Issue_On        DATETIME,
    Cheque_Date     DATETIME,
    ChequeNo        INTEGER,
    Cheque_Amt      DOUBLE,
    Cheque_Type     TEXT COLLATE NOCASE,
    Status          TEXT COLLATE NOCASE,
    IssueType       TEXT COLLATE NOCASE,
    BackSideDetails TEXT COLLATE NOCASE,
    CreatedBy       INTEGER,
    CreationDate    DATETIME,
    UpdationDate    DATETIME,
    StatusDate      DATETIME
);

CREATE TABLE ChequeBook_Details_tb (
    ChequeID        INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_ID         INTEGER,
    StartChq_No     INTEGER,
    EndChq_No       INTEGER,
    CreatedBy       INTEGER,
    CreationDate    DATETIME,
    UpdationDate    DATETIME
);

CREATE TABLE Bank_Withdrawal_tb (
    Cash_Id         INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_ID         INTEGER,
    Party_ID        INTEGER,
    Cash_Dt         DATETIME,
    Cash_Amt        DOUBLE,
    Cheque_Type     TEXT COLLATE NOCASE,
    Cheque_No       TEXT COLLATE NOCASE
);

CREATE TABLE PDC_Details_tb (
    PDC_ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    Bank_ID         INTEGER,
    Party_ID        INTEGER,
    PDC_StartDate   DATETIME,
    PDCAmount       DOUBLE,
    ChequeType      TEXT COLLATE NOCASE,
    PDCTotalChequs  INTEGER
);

-- ---- cheque layout designer (frmDesginRpt); the export writes "select *" column by column
CREATE TABLE Desg_Default_Report_OthDetails_tb (
    RepID              INTEGER,
    Parameter_TextName TEXT COLLATE NOCASE,
    Align_Left         TEXT COLLATE NOCASE,
    Align_Right        TEXT COLLATE NOCASE,
    Align_Top          TEXT COLLATE NOCASE,
    Align_Bottom       TEXT COLLATE NOCASE,
    Label_Width        TEXT COLLATE NOCASE,
    Label_Height       TEXT COLLATE NOCASE,
    Label_ForeColor    TEXT COLLATE NOCASE,
    Label_Alignment    TEXT COLLATE NOCASE,
    Align_Suppress     TEXT COLLATE NOCASE,
    Align_Status       TEXT COLLATE NOCASE,
    Default_Text       TEXT COLLATE NOCASE
);

CREATE TABLE Desg_Default_Report_Details (RepID INTEGER);
CREATE TABLE Desg_Default_Report_Concat_Details_tb (RepID INTEGER);
CREATE TABLE InvGrd_AlignCumFormulaSetting_tb (InvGrd_Set_Id INTEGER, RepID INTEGER);
CREATE TABLE Inv_AlignCumFormulaSetting_tb (Inv_Set_Id INTEGER, RepID INTEGER);
CREATE TABLE Challan_AlignCumFormulaSetting_tb (Challan_Set_Id INTEGER, RepID INTEGER);
CREATE TABLE InvGrdSer_AlignCumFormulaSetting_tb (InvGrd_Set_Id INTEGER, RepID INTEGER);
CREATE TABLE InvSer_AlignCumFormulaSetting_tb (Inv_Set_Id INTEGER, RepID INTEGER);
CREATE TABLE Quot_AlignCumFormulaSetting_tb (Quot_Set_Id INTEGER, RepID INTEGER);

-- ---- per-company tables, name = CompId & suffix (company 1)
CREATE TABLE "1_Recpt_Details_tb" (
    Rcpt_ID         INTEGER PRIMARY KEY AUTOINCREMENT,
    Rcpt_No         TEXT COLLATE NOCASE,
    Rcpt_Applicable TEXT COLLATE NOCASE
);
CREATE TABLE "1_Applicable_tb" (Rcpt_No TEXT COLLATE NOCASE);
CREATE TABLE "1_Brk_BillOth_Details_tb" (Bill_No TEXT COLLATE NOCASE, Rcpt_No TEXT COLLATE NOCASE);
CREATE TABLE "1_Int_BillOth_Details_tb" (Bill_No TEXT COLLATE NOCASE, Rcpt_No TEXT COLLATE NOCASE);
CREATE TABLE "1_Rcpt_PDC_dtls" (Rcpt_No TEXT COLLATE NOCASE);

-- ---- seed rows: only what the program needs to start
INSERT INTO User_List_tb (UserID, User_Name, User_Password, User_Type, User_Status, User_CreatedBy)
    VALUES (1, 'admin', 'admin', 'Admin', 'Active', 1);

INSERT INTO Company_Details_tb (CompId, Company_Name, Company_Address, PortraitCryNm, LandScapCryNm)
    VALUES (1, 'Sample Company', '', 'cryChqPortrait', 'cryChqLandscap');

INSERT INTO Comapany_General_Setting_tb (CompId, SaveAllow, EscapAllow, SignAllow, chq_text, ShowBal,
        PrintUpperCase, Auto_Create, PrintMode, PopUpNegative)
    VALUES (1, 'False', 'False', 'False', '', 'False', 'False', 'False', '', 'False');

-- the cheque layout (RepID 1): one row per report object of cryChqPortrait
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramD2');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramD1');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramM1');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramM2');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramY1');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramY2');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramY3');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramY4');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramAmt');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramCross');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramAmtInWords');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'paramPayName');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'bkImage1');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'lnCross1');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'lnCross2');
INSERT INTO Desg_Default_Report_OthDetails_tb (RepID, Parameter_TextName) VALUES (1, 'txtAmtEnd');

COMMIT;
