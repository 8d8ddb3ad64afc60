-- The program's own tables in the POS database: its settings and the mappings between the POS
-- data and the hotel system. Flags that the code compares without a null check are NOT NULL.

CREATE TABLE IF NOT EXISTS PMSCMC_ConfigSetting (
    ID INT NOT NULL PRIMARY KEY,
    SendSaleToCMCType INT NOT NULL DEFAULT 0,
    CMCIPAddress VARCHAR(1000),
    CMCDBName VARCHAR(100),
    DBPortNo VARCHAR(30),
    UserName VARCHAR(100),
    Password VARCHAR(100),
    CMCAPIURLAddress VARCHAR(1000),
    CMCAPIToken VARCHAR(1000),
    CMCAPIApplicationID VARCHAR(1000),
    UseTimeForMappingShift INT NOT NULL DEFAULT 0,
    SendVoidTransactionToCMC INT NOT NULL DEFAULT 0,
    CheckHotelDateWhenSendCMC INT NOT NULL DEFAULT 1,
    AP_IPAddress VARCHAR(1000),
    AP_DBName VARCHAR(100),
    AP_DBPortNo VARCHAR(30),
    AP_UserName VARCHAR(100),
    AP_Password VARCHAR(100),
    AP_ExportDocumentType VARCHAR(255),
    GL_IPAddress VARCHAR(1000),
    GL_DBName VARCHAR(100),
    GL_DBPortNo VARCHAR(30),
    GL_UserName VARCHAR(100),
    GL_Password VARCHAR(100),
    IsExportToAR INT NOT NULL DEFAULT 0,
    AR_IPAddress VARCHAR(1000),
    AR_DBName VARCHAR(100),
    AR_DBPortNo VARCHAR(30),
    AR_UserName VARCHAR(100),
    AR_Password VARCHAR(100),
    AmountFormat VARCHAR(50),
    PriceFormat VARCHAR(50),
    DateFormat VARCHAR(50),
    TimeFormat VARCHAR(50),
    IsExportSaleUsageStockTextFileAtEndDay INT NOT NULL DEFAULT 0,
    DelimeterForExportUsageStockTextFile VARCHAR(10),
    DefaultFolderExportUsageStockTextFile VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS PMSCMC_ShiftMapping (
    ProductLevelID INT NOT NULL,
    ShiftID INT NOT NULL,
    ShiftCode VARCHAR(50),
    ShiftName VARCHAR(100),
    StartTime DATETIME,
    EndTime DATETIME,
    TranCode VARCHAR(50),
    VAT_AccountCode VARCHAR(50),
    Service_AccountCode VARCHAR(50),
    Excise_AccountCode VARCHAR(50),
    Deleted INT NOT NULL DEFAULT 0,
    UpdateDate DATETIME,
    PRIMARY KEY (ProductLevelID, ShiftID)
);

CREATE TABLE IF NOT EXISTS PMSCMC_OutletMapping (
    ProductLevelID INT NOT NULL PRIMARY KEY,
    OutletCode VARCHAR(50)
);

CREATE TABLE IF NOT EXISTS PMSCMC_PaymentMapping (
    ProductLevelID INT NOT NULL,
    PayTypeID INT NOT NULL,
    CreditCardTypeID INT NOT NULL,
    DummyRoom VARCHAR(50),
    TranCode VARCHAR(50),
    TranCodeForP VARCHAR(50),
    IsChargeToRoom INT NOT NULL DEFAULT 0,
    IsSendPayTypeToAR INT NOT NULL DEFAULT 0,
    AccountNoForAR VARCHAR(50),
    MST_ARNo VARCHAR(50),
    UpdateDate DATETIME,
    PRIMARY KEY (ProductLevelID, PayTypeID, CreditCardTypeID)
);

CREATE TABLE IF NOT EXISTS PMSCMC_ProductGroupMapping (
    ProductLevelID INT NOT NULL,
    ShiftID INT NOT NULL,
    ProductGroupID INT NOT NULL,
    Major VARCHAR(50),
    MajorName VARCHAR(100),
    TranCode VARCHAR(50),
    TotalPrice_AccountCode VARCHAR(50),
    DiscountPrice_AccountCode VARCHAR(50),
    VAT_AccountCode VARCHAR(50),
    Service_AccountCode VARCHAR(50),
    UpdateDate DATETIME,
    PRIMARY KEY (ProductLevelID, ShiftID, ProductGroupID)
);

CREATE TABLE IF NOT EXISTS PMSCMC_ProductDeptMapping (
    ProductLevelID INT NOT NULL,
    ShiftID INT NOT NULL,
    ProductDeptID INT NOT NULL,
    Minor VARCHAR(50),
    MinorName VARCHAR(100),
    TotalPrice_AccountCode VARCHAR(50),
    DiscountPrice_AccountCode VARCHAR(50),
    VAT_AccountCode VARCHAR(50),
    Service_AccountCode VARCHAR(50),
    UpdateDate DATETIME,
    PRIMARY KEY (ProductLevelID, ShiftID, ProductDeptID)
);

-- Stored types are 1-based positions in this list; ListGL_AccountMapping knows types 1 to 3.
CREATE TABLE IF NOT EXISTS PMSCMC_Inv_ExportGRPType (
    ExportGRPType INT NOT NULL PRIMARY KEY,
    Description VARCHAR(100),
    GLDescription VARCHAR(100)
);

CREATE TABLE IF NOT EXISTS PMSCMC_Inv_InventoryMapping (
    ProductLevelID INT NOT NULL PRIMARY KEY,
    StoreCode VARCHAR(50),
    AccountCode VARCHAR(50),
    AP_ExportGRPType INT NOT NULL DEFAULT 1,
    GL_ExportType INT NOT NULL DEFAULT 1,
    UpdateDate DATETIME
);

CREATE TABLE IF NOT EXISTS PMSCMC_Inv_MaterialMainMapping (
    MaterialMainID INT NOT NULL PRIMARY KEY,
    MainCode VARCHAR(50),
    MainName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0,
    UpdateDate DATETIME
);

CREATE TABLE IF NOT EXISTS PMSCMC_Inv_MaterialGroupMapping (
    MaterialGroupID INT NOT NULL PRIMARY KEY,
    MainID INT,
    MajorCode VARCHAR(50),
    UpdateDate DATETIME
);

CREATE TABLE IF NOT EXISTS PMSCMC_Inv_MaterialDeptMapping (
    MaterialDeptID INT NOT NULL PRIMARY KEY,
    MinorCode VARCHAR(50),
    UpdateDate DATETIME
);

CREATE TABLE IF NOT EXISTS PMSCMC_Inv_GLAccountMapping (
    ProductLevelID INT NOT NULL,
    GL_ExportType INT NOT NULL,
    GLCode VARCHAR(50) NOT NULL,
    Cost_AccountNo VARCHAR(50),
    Invent_AccountNo VARCHAR(50),
    UpdateDate DATETIME,
    PRIMARY KEY (ProductLevelID, GL_ExportType, GLCode)
);

CREATE TABLE IF NOT EXISTS PMSCMC_ExportUsageStockTextFileColumn (
    ProductLevelID INT NOT NULL,
    DocumentTypeGroupID INT NOT NULL,
    PRIMARY KEY (ProductLevelID, DocumentTypeGroupID)
);

CREATE TABLE IF NOT EXISTS PMSCMC_APIType (
    APIType INT NOT NULL PRIMARY KEY,
    Description VARCHAR(100),
    CallAPIURL VARCHAR(1000)
);

INSERT IGNORE INTO PMSCMC_Inv_ExportGRPType (ExportGRPType, Description, GLDescription) VALUES
    (1, 'By Main Code', 'GL Account By Main Code'),
    (2, 'By Major Code (Material Group)', 'GL Account By Major Code (Material Group)'),
    (3, 'By Minor Code (Material Dept)', 'GL Account By Minor Code (Material Dept)');

INSERT IGNORE INTO PMSCMC_APIType (APIType, Description, CallAPIURL) VALUES
    (1, 'Send Sale Transaction', 'api/sale');
