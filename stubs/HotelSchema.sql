-- Stand-in for the hotel system's databases: its tran codes and vendors, and the tables that
-- receive the sales, the AP documents and the GL actual use that the program exports. The same
-- tables serve as the sale, AP and GL databases.
CREATE TABLE IF NOT EXISTS Tranlist (
    Code VARCHAR(50) NOT NULL PRIMARY KEY,
    Description VARCHAR(100)
);

CREATE TABLE IF NOT EXISTS Vendor (
    VendorCode VARCHAR(50) NOT NULL PRIMARY KEY,
    VendorName VARCHAR(100)
);

CREATE TABLE IF NOT EXISTS POSSale (
    ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    OutletCode VARCHAR(50),
    ShiftCode VARCHAR(50),
    TranCode VARCHAR(50),
    ReceiptNo VARCHAR(50),
    SaleDate DATE,
    Amount DECIMAL(18, 2)
);

CREATE TABLE IF NOT EXISTS APDocument (
    ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    StoreCode VARCHAR(50),
    DocumentNo VARCHAR(50),
    DocumentDate DATE,
    VendorCode VARCHAR(50),
    InvoiceRef VARCHAR(50),
    Remark VARCHAR(255),
    Amount DECIMAL(18, 2)
);

CREATE TABLE IF NOT EXISTS GLActualUse (
    ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    StoreCode VARCHAR(50),
    DocumentNo VARCHAR(50),
    DocumentDate DATE,
    GLCode VARCHAR(50),
    Cost_AccountNo VARCHAR(50),
    Invent_AccountNo VARCHAR(50),
    Amount DECIMAL(18, 2)
);
