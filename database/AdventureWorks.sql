-- Catalog AdventureWorks for the SQL Server stand-in (stubs/SqlServer): the tables the demos map,
-- with the AdventureWorks column names and types, and a few invented sample rows.
CREATE SCHEMA Person;
GO
CREATE SCHEMA Production;
GO
CREATE SCHEMA Purchasing;
GO

CREATE TABLE Person.Address (
    AddressID int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Address_AddressID PRIMARY KEY CLUSTERED,
    AddressLine1 nvarchar(60) NOT NULL,
    AddressLine2 nvarchar(60) NULL,
    City nvarchar(30) NOT NULL,
    StateProvinceID int NOT NULL,
    PostalCode nvarchar(15) NOT NULL,
    rowguid uniqueidentifier ROWGUIDCOL NOT NULL CONSTRAINT DF_Address_rowguid DEFAULT (newid()),
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Address_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE Production.Product (
    ProductID int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Product_ProductID PRIMARY KEY CLUSTERED,
    Name nvarchar(50) NOT NULL,
    ProductNumber nvarchar(25) NOT NULL,
    MakeFlag bit NOT NULL CONSTRAINT DF_Product_MakeFlag DEFAULT (1),
    FinishedGoodsFlag bit NOT NULL CONSTRAINT DF_Product_FinishedGoodsFlag DEFAULT (1),
    Color nvarchar(15) NULL,
    SafetyStockLevel smallint NOT NULL,
    ReorderPoint smallint NOT NULL,
    StandardCost money NOT NULL,
    ListPrice money NOT NULL,
    Size nvarchar(5) NULL,
    SizeUnitMeasureCode nchar(3) NULL,
    WeightUnitMeasureCode nchar(3) NULL,
    Weight decimal(8, 2) NULL,
    DaysToManufacture int NOT NULL,
    ProductLine nchar(2) NULL,
    Class nchar(2) NULL,
    Style nchar(2) NULL,
    ProductSubcategoryID int NULL,
    ProductModelID int NULL,
    SellStartDate datetime NOT NULL,
    SellEndDate datetime NULL,
    DiscontinuedDate datetime NULL,
    rowguid uniqueidentifier ROWGUIDCOL NOT NULL CONSTRAINT DF_Product_rowguid DEFAULT (newid()),
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Product_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE Purchasing.Vendor (
    VendorID int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Vendor_VendorID PRIMARY KEY CLUSTERED,
    AccountNumber nvarchar(15) NOT NULL,
    Name nvarchar(50) NOT NULL,
    CreditRating tinyint NOT NULL,
    PreferredVendorStatus bit NOT NULL CONSTRAINT DF_Vendor_PreferredVendorStatus DEFAULT (1),
    ActiveFlag bit NOT NULL CONSTRAINT DF_Vendor_ActiveFlag DEFAULT (1),
    PurchasingWebServiceURL nvarchar(1024) NULL,
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Vendor_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE Purchasing.VendorAddress (
    VendorID int NOT NULL,
    AddressID int NOT NULL,
    AddressTypeID int NOT NULL,
    ModifiedDate datetime NOT NULL CONSTRAINT DF_VendorAddress_ModifiedDate DEFAULT (getdate()),
    CONSTRAINT PK_VendorAddress_VendorID_AddressID PRIMARY KEY CLUSTERED (VendorID, AddressID)
);

CREATE TABLE Purchasing.ProductVendor (
    ProductID int NOT NULL,
    VendorID int NOT NULL,
    AverageLeadTime int NOT NULL,
    StandardPrice money NOT NULL,
    LastReceiptCost money NULL,
    LastReceiptDate datetime NULL,
    MinOrderQty int NOT NULL,
    MaxOrderQty int NOT NULL,
    OnOrderQty int NULL,
    UnitMeasureCode nchar(3) NOT NULL,
    ModifiedDate datetime NOT NULL CONSTRAINT DF_ProductVendor_ModifiedDate DEFAULT (getdate()),
    CONSTRAINT PK_ProductVendor_ProductID_VendorID PRIMARY KEY CLUSTERED (ProductID, VendorID)
);
GO

SET IDENTITY_INSERT Person.Address ON;
INSERT INTO Person.Address (AddressID, AddressLine1, AddressLine2, City, StateProvinceID, PostalCode, rowguid, ModifiedDate) VALUES
    (1, N'1480 Harbor View Road', NULL, N'Seattle', 79, N'98104', '3F2A6C1E-0B7D-4E58-9C41-2D7E8A51B6F0', '2007-11-04 00:00:00'),
    (2, N'27 Linden Court', N'Suite 200', N'Portland', 58, N'97205', 'A81D44C2-5E9B-4F3A-8E07-61C9B2D4E7A5', '2008-01-15 00:00:00'),
    (3, N'905 Mill Creek Drive', NULL, N'Bothell', 79, N'98011', '6C0F93B8-D215-4A7E-B3C6-9F48E2A17D03', '2008-03-22 00:00:00'),
    (4, N'4410 Granite Avenue', NULL, N'Denver', 9, N'80203', 'E5B7210D-7C4A-4D98-A6F3-0B8C5E92F1D6', '2008-02-09 00:00:00');
SET IDENTITY_INSERT Person.Address OFF;

SET IDENTITY_INSERT Production.Product ON;
INSERT INTO Production.Product (ProductID, Name, ProductNumber, MakeFlag, FinishedGoodsFlag, Color, SafetyStockLevel,
    ReorderPoint, StandardCost, ListPrice, Size, SizeUnitMeasureCode, WeightUnitMeasureCode, Weight, DaysToManufacture,
    ProductLine, Class, Style, ProductSubcategoryID, ProductModelID, SellStartDate, SellEndDate, DiscontinuedDate, rowguid, ModifiedDate) VALUES
    (1, N'Trail Chain Ring', N'CR-T482', 0, 0, NULL, 1000, 750, 0.00, 0.00, NULL, NULL, NULL, NULL, 0,
     NULL, NULL, NULL, NULL, NULL, '2002-06-01 00:00:00', NULL, NULL, '0B4D8E61-2A3F-4C75-9E18-7D6A5B2C1F04', '2008-03-11 10:01:36.827'),
    (2, N'Ridge Handlebar Tape', N'HT-R100', 0, 1, N'Black', 500, 375, 3.3963, 8.99, NULL, NULL, NULL, NULL, 0,
     N'S ', NULL, N'U ', 12, 41, '2003-07-01 00:00:00', NULL, NULL, 'C7E2A915-6B4D-4F08-A3C2-5E9D1B7F6A28', '2008-03-11 10:01:36.827'),
    (3, N'Summit Frame - Red, 52', N'FR-S52R', 1, 1, N'Red', 500, 375, 612.4500, 1069.99, N'52', N'CM ', N'LB ', 2.84, 1,
     N'R ', N'H ', N'U ', 14, 6, '2003-07-01 00:00:00', '2004-06-30 00:00:00', NULL, '58A1F3C6-9D2E-4B71-8F05-C3E6D4A2B917', '2008-03-11 10:01:36.827'),
    (4, N'Harbor Touring Bike - Blue, 58', N'BK-H58B', 1, 1, N'Blue', 100, 75, 1481.9379, 2384.07, N'58', N'CM ', N'LB ', 28.42, 4,
     N'T ', N'M ', N'U ', 3, 53, '2004-07-01 00:00:00', NULL, NULL, '9E3B7A24-1C6F-4D58-B2E9-0A4F8C5D7E31', '2008-03-11 10:01:36.827');
SET IDENTITY_INSERT Production.Product OFF;

SET IDENTITY_INSERT Purchasing.Vendor ON;
INSERT INTO Purchasing.Vendor (VendorID, AccountNumber, Name, CreditRating, PreferredVendorStatus, ActiveFlag, PurchasingWebServiceURL, ModifiedDate) VALUES
    (1, N'NORTHWAY0001', N'Northway Cycle Supply', 1, 1, 1, NULL, '2008-02-25 00:00:00'),
    (2, N'ALPINEGE0001', N'Alpine Gear Works', 2, 1, 1, N'www.alpinegearworks.example', '2008-01-24 00:00:00'),
    (3, N'BRIGHTSP0001', N'Bright Spoke Imports', 3, 0, 1, NULL, '2007-12-19 00:00:00'),
    (4, N'CASCADEC0001', N'Cascade Components', 5, 0, 0, NULL, '2008-03-07 00:00:00');
SET IDENTITY_INSERT Purchasing.Vendor OFF;

INSERT INTO Purchasing.VendorAddress (VendorID, AddressID, AddressTypeID, ModifiedDate) VALUES
    (1, 1, 3, '2007-11-04 00:00:00'),
    (2, 2, 3, '2008-01-15 00:00:00'),
    (3, 3, 3, '2008-03-22 00:00:00'),
    (4, 4, 3, '2008-02-09 00:00:00');

INSERT INTO Purchasing.ProductVendor (ProductID, VendorID, AverageLeadTime, StandardPrice, LastReceiptCost, LastReceiptDate,
    MinOrderQty, MaxOrderQty, OnOrderQty, UnitMeasureCode, ModifiedDate) VALUES
    (1, 3, 17, 47.8700, 50.2635, '2008-04-12 00:00:00', 1, 5, 3, N'EA ', '2008-04-15 00:00:00'),
    (2, 1, 19, 5.2500, 5.5125, '2008-04-05 00:00:00', 100, 1000, NULL, N'CTN', '2008-04-08 00:00:00'),
    (3, 2, 16, 605.1500, 635.4075, '2008-03-28 00:00:00', 1, 5, NULL, N'EA ', '2008-03-31 00:00:00'),
    (3, 4, 18, 611.9900, NULL, NULL, 1, 5, NULL, N'EA ', '2008-02-20 00:00:00');

-- 011_LinqToSqlDemo and LinqToEntitiesDemo: vendors starting with W and with H (each H vendor with
-- products and addresses, Hybrid Bicycle Center with two), and the vendor the ExecuteQuery and
-- Transaktion demos look up by name.
SET IDENTITY_INSERT Person.Address ON;
INSERT INTO Person.Address (AddressID, AddressLine1, AddressLine2, City, StateProvinceID, PostalCode, rowguid, ModifiedDate) VALUES
    (10, N'6789 Hilltop Road', NULL, N'Tacoma', 79, N'98403', '2C5E8B17-4D3A-4F96-A1B0-7E2D9C6F5A48', '2008-01-10 00:00:00'),
    (11, N'75 Holiday Lane', N'Building 3', N'Salem', 58, N'97301', '91F4A6D2-3B8C-4E05-9D7A-C2E5B1F8A364', '2008-01-11 00:00:00'),
    (12, N'2 Hybrid Way', NULL, N'Everett', 79, N'98201', '5D0B3C84-E7A1-4F29-B6C5-8A4E1D9F2B70', '2008-01-12 00:00:00'),
    (13, N'118 Crossroads Street', NULL, N'Spokane', 79, N'99202', 'C8A2E6F1-0D4B-4A73-9E58-3B7F1C6D2E95', '2008-01-13 00:00:00'),
    (14, N'50 Circuit Road', NULL, N'Redmond', 79, N'98052', '7B3F9D25-A6E8-4C14-8B01-E5D2A9C4F736', '2008-01-14 00:00:00'),
    (15, N'12 Timber Lane', NULL, N'Eugene', 58, N'97401', 'E4D17A3C-5F2B-4B86-A9E0-1C8B6D3F7A29', '2008-01-15 00:00:00');
SET IDENTITY_INSERT Person.Address OFF;

SET IDENTITY_INSERT Production.Product ON;
INSERT INTO Production.Product (ProductID, Name, ProductNumber, MakeFlag, FinishedGoodsFlag, Color, SafetyStockLevel,
    ReorderPoint, StandardCost, ListPrice, Size, SizeUnitMeasureCode, WeightUnitMeasureCode, Weight, DaysToManufacture,
    ProductLine, Class, Style, ProductSubcategoryID, ProductModelID, SellStartDate, SellEndDate, DiscontinuedDate, rowguid, ModifiedDate) VALUES
    (10, N'Hybrid Chain', N'CH-H010', 0, 1, N'Silver', 500, 375, 8.9866, 20.24, NULL, NULL, NULL, NULL, 0,
     NULL, NULL, NULL, 7, 55, '2003-07-01 00:00:00', NULL, NULL, '3A6C9E12-B4D7-4F80-8E25-D1F7A3C6B948', '2008-03-11 10:01:36.827'),
    (11, N'Skate Bearing Set', N'SB-H011', 0, 1, NULL, 500, 375, 4.1210, 9.50, NULL, NULL, NULL, NULL, 0,
     NULL, NULL, NULL, NULL, NULL, '2003-07-01 00:00:00', NULL, NULL, '8F1D4B67-2C9E-4A53-B7D0-6E3A8C5F1B24', '2008-03-11 10:01:36.827'),
    (12, N'Hill Climber Cassette', N'CS-H012', 0, 1, NULL, 500, 375, 19.7758, 42.99, NULL, NULL, NULL, NULL, 0,
     NULL, NULL, NULL, 8, 57, '2003-07-01 00:00:00', NULL, NULL, 'B6E2A8D3-7F1C-4E94-A5B3-0D9C2F6E8A17', '2008-03-11 10:01:36.827');
SET IDENTITY_INSERT Production.Product OFF;

SET IDENTITY_INSERT Purchasing.Vendor ON;
INSERT INTO Purchasing.Vendor (VendorID, AccountNumber, Name, CreditRating, PreferredVendorStatus, ActiveFlag, PurchasingWebServiceURL, ModifiedDate) VALUES
    (10, N'WIDEWOR0001', N'Wide World Importers', 1, 1, 1, NULL, '2008-02-01 00:00:00'),
    (11, N'WOODFIT0001', N'Wood Fitness', 3, 0, 1, NULL, '2008-02-02 00:00:00'),
    (12, N'WESTAMER0001', N'West America Bicycle Co.', 2, 1, 1, NULL, '2008-02-03 00:00:00'),
    (13, N'HILLBIC0001', N'Hill Bicycle Center', 1, 1, 1, NULL, '2008-02-04 00:00:00'),
    (14, N'HOLIDAY0001', N'Holiday Skate & Cycle', 1, 1, 1, NULL, '2008-02-05 00:00:00'),
    (15, N'HYBRIDB0001', N'Hybrid Bicycle Center', 1, 1, 1, N'www.hybridbicyclecenter.example', '2008-02-06 00:00:00'),
    (16, N'ELECTRON0002', N'Electronic Bike Repair & Supplies', 1, 1, 1, NULL, '2008-02-07 00:00:00');
SET IDENTITY_INSERT Purchasing.Vendor OFF;

INSERT INTO Purchasing.VendorAddress (VendorID, AddressID, AddressTypeID, ModifiedDate) VALUES
    (13, 10, 3, '2008-01-10 00:00:00'),
    (14, 11, 3, '2008-01-11 00:00:00'),
    (15, 12, 3, '2008-01-12 00:00:00'),
    (15, 13, 5, '2008-01-13 00:00:00'),
    (16, 14, 3, '2008-01-14 00:00:00'),
    (11, 15, 3, '2008-01-15 00:00:00');

INSERT INTO Purchasing.ProductVendor (ProductID, VendorID, AverageLeadTime, StandardPrice, LastReceiptCost, LastReceiptDate,
    MinOrderQty, MaxOrderQty, OnOrderQty, UnitMeasureCode, ModifiedDate) VALUES
    (12, 13, 15, 41.2300, NULL, NULL, 1, 5, NULL, N'EA ', '2008-02-04 00:00:00'),
    (2, 14, 19, 5.1000, NULL, NULL, 100, 1000, NULL, N'CTN', '2008-02-05 00:00:00'),
    (11, 14, 17, 9.0000, NULL, NULL, 10, 100, NULL, N'EA ', '2008-02-05 00:00:00'),
    (10, 15, 16, 19.5000, NULL, NULL, 1, 50, NULL, N'EA ', '2008-02-06 00:00:00'),
    (12, 15, 16, 40.9900, NULL, NULL, 1, 5, NULL, N'EA ', '2008-02-06 00:00:00');
GO

-- 001_EntitySample01: the shifts its example lists and adds to, and the department history that
-- navigates to them.
CREATE SCHEMA HumanResources;
GO

CREATE TABLE HumanResources.Shift (
    ShiftID tinyint IDENTITY(1,1) NOT NULL CONSTRAINT PK_Shift_ShiftID PRIMARY KEY CLUSTERED,
    Name nvarchar(50) NOT NULL,
    StartTime datetime NOT NULL,
    EndTime datetime NOT NULL,
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Shift_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE HumanResources.EmployeeDepartmentHistory (
    EmployeeID int NOT NULL,
    DepartmentID smallint NOT NULL,
    ShiftID tinyint NOT NULL,
    StartDate datetime NOT NULL,
    EndDate datetime NULL,
    ModifiedDate datetime NOT NULL CONSTRAINT DF_EmployeeDepartmentHistory_ModifiedDate DEFAULT (getdate()),
    CONSTRAINT PK_EmployeeDepartmentHistory_EmployeeID_StartDate_DepartmentID PRIMARY KEY CLUSTERED (EmployeeID, StartDate, DepartmentID, ShiftID)
);
GO

INSERT INTO HumanResources.Shift (Name, StartTime, EndTime, ModifiedDate) VALUES
    (N'Day', '1900-01-01 07:00:00', '1900-01-01 15:00:00', '1998-06-01 00:00:00'),
    (N'Evening', '1900-01-01 15:00:00', '1900-01-01 23:00:00', '1998-06-01 00:00:00'),
    (N'Night', '1900-01-01 23:00:00', '1900-01-01 07:00:00', '1998-06-01 00:00:00');

INSERT INTO HumanResources.EmployeeDepartmentHistory (EmployeeID, DepartmentID, ShiftID, StartDate, EndDate, ModifiedDate) VALUES
    (1, 7, 1, '1998-07-31 00:00:00', NULL, '1998-07-30 00:00:00'),
    (2, 4, 1, '1999-02-26 00:00:00', NULL, '1999-02-25 00:00:00'),
    (3, 1, 2, '1997-12-12 00:00:00', NULL, '1997-12-11 00:00:00'),
    (4, 7, 3, '1998-01-05 00:00:00', NULL, '1998-01-04 00:00:00');
