-- Stand-in for the POS tables that the program reads and does not own, with the columns that its
-- SQL names. A real POS installation holds these.

CREATE TABLE IF NOT EXISTS ProductLevel (
    ProductLevelID INT NOT NULL PRIMARY KEY,
    ProductLevelCode VARCHAR(50),
    ProductLevelName VARCHAR(100),
    IsShop INT NOT NULL DEFAULT 0,
    IsInv INT NOT NULL DEFAULT 0,
    MasterShop INT NOT NULL DEFAULT 0,
    MasterShopLink INT NOT NULL DEFAULT 0,
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS PayType (
    TypeID INT NOT NULL PRIMARY KEY,
    PayType VARCHAR(100),
    DisplayName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS CreditCardType (
    CCTypeID INT NOT NULL PRIMARY KEY,
    CreditCardType VARCHAR(100)
);

CREATE TABLE IF NOT EXISTS ProductGroup (
    ProductGroupID INT NOT NULL PRIMARY KEY,
    ProductLevelID INT NOT NULL,
    ProductGroupCode VARCHAR(50),
    ProductGroupName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS ProductDept (
    ProductDeptID INT NOT NULL PRIMARY KEY,
    ProductGroupID INT NOT NULL,
    ProductDeptCode VARCHAR(50),
    ProductDeptName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS MaterialGroup (
    MaterialGroupID INT NOT NULL PRIMARY KEY,
    MaterialGroupCode VARCHAR(50),
    MaterialGroupName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS MaterialDept (
    MaterialDeptID INT NOT NULL PRIMARY KEY,
    MaterialGroupID INT NOT NULL,
    MaterialDeptCode VARCHAR(50),
    MaterialDeptName VARCHAR(100),
    Deleted INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS DocumentType (
    DocumentTypeID INT NOT NULL,
    LangID INT NOT NULL,
    ShopID INT NOT NULL,
    DocumentTypeName VARCHAR(100),
    IsAddReduceDoc INT NOT NULL DEFAULT 0,
    Deleted INT NOT NULL DEFAULT 0,
    PRIMARY KEY (DocumentTypeID, LangID, ShopID)
);

CREATE TABLE IF NOT EXISTS DocumentTypeGroup (
    DocumentTypeGroupID INT NOT NULL PRIMARY KEY,
    GroupHeader VARCHAR(100),
    GroupName VARCHAR(100),
    Ordering INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS Materials (
    MaterialID INT NOT NULL PRIMARY KEY,
    MaterialDeptID INT NOT NULL,
    MaterialCode VARCHAR(50),
    MaterialName VARCHAR(100)
);

CREATE TABLE IF NOT EXISTS Vendors (
    VendorID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    ShopID INT NOT NULL,
    VendorCode VARCHAR(50) NOT NULL UNIQUE,
    VendorName VARCHAR(100)
);

-- Receipts. ExportStatus 2 marks a receipt that was sent to the hotel system.
CREATE TABLE IF NOT EXISTS OrderTransaction (
    TransactionID INT NOT NULL PRIMARY KEY,
    ProductLevelID INT NOT NULL,
    SaleDate DATE NOT NULL,
    DocumentTypeHeader VARCHAR(10),
    ReceiptYear INT NOT NULL,
    ReceiptMonth INT NOT NULL,
    ReceiptID INT NOT NULL,
    ReceiptPayPrice DECIMAL(18, 2) NOT NULL DEFAULT 0,
    OpenTime DATETIME NOT NULL,
    PaidTime DATETIME NOT NULL,
    ExportStatus INT NOT NULL DEFAULT 0
);

-- Stock documents of an inventory (ShopID) and their lines. ExportToAPStatus 2 marks a
-- document that was exported to AP.
CREATE TABLE IF NOT EXISTS Document (
    DocumentID INT NOT NULL,
    ShopID INT NOT NULL,
    DocumentTypeID INT NOT NULL,
    DocumentNumber INT NOT NULL,
    DocumentDate DATE NOT NULL,
    VendorID INT,
    InvoiceRef VARCHAR(50),
    Remark VARCHAR(255),
    ExportToAPStatus INT NOT NULL DEFAULT 0,
    PRIMARY KEY (DocumentID, ShopID)
);

CREATE TABLE IF NOT EXISTS DocDetail (
    DocumentID INT NOT NULL,
    ShopID INT NOT NULL,
    MaterialID INT NOT NULL,
    Amount DECIMAL(18, 4) NOT NULL DEFAULT 0,
    TotalPrice DECIMAL(18, 2) NOT NULL DEFAULT 0,
    PRIMARY KEY (DocumentID, ShopID, MaterialID)
);

-- Monthly stock documents: the cost of what each material of an inventory used in a month.
-- ExportToGLStatus 2 marks a document that was exported to GL.
CREATE TABLE IF NOT EXISTS MonthlyStockDocument (
    DocumentID INT NOT NULL,
    ShopID INT NOT NULL,
    DocumentNumber INT NOT NULL,
    DocumentMonth INT NOT NULL,
    DocumentYear INT NOT NULL,
    DocumentDate DATE NOT NULL,
    Remark VARCHAR(255),
    ExportToGLStatus INT NOT NULL DEFAULT 0,
    PRIMARY KEY (DocumentID, ShopID)
);

CREATE TABLE IF NOT EXISTS MonthlyStockDetail (
    DocumentID INT NOT NULL,
    ShopID INT NOT NULL,
    MaterialID INT NOT NULL,
    UseCost DECIMAL(18, 2) NOT NULL DEFAULT 0,
    PRIMARY KEY (DocumentID, ShopID, MaterialID)
);
