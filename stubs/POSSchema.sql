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
