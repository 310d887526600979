-- Catalog AdventureWorksLT for the SQL Server stand-in (stubs/SqlServer): the tables the demos map,
-- with the AdventureWorksLT column names and types, and a few invented sample rows.
CREATE SCHEMA SalesLT;
GO

CREATE TABLE SalesLT.Customer (
    CustomerID int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Customer_CustomerID PRIMARY KEY CLUSTERED,
    NameStyle bit NOT NULL CONSTRAINT DF_Customer_NameStyle DEFAULT (0),
    Title nvarchar(8) NULL,
    FirstName nvarchar(50) NOT NULL,
    MiddleName nvarchar(50) NULL,
    LastName nvarchar(50) NOT NULL,
    Suffix nvarchar(10) NULL,
    CompanyName nvarchar(128) NULL,
    SalesPerson nvarchar(256) NULL,
    EmailAddress nvarchar(50) NULL,
    Phone nvarchar(25) NULL,
    PasswordHash varchar(128) NOT NULL,
    PasswordSalt varchar(10) NOT NULL,
    rowguid uniqueidentifier ROWGUIDCOL NOT NULL CONSTRAINT DF_Customer_rowguid DEFAULT (newid()),
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Customer_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE SalesLT.Address (
    AddressID int IDENTITY(1,1) NOT NULL CONSTRAINT PK_Address_AddressID PRIMARY KEY CLUSTERED,
    AddressLine1 nvarchar(60) NOT NULL,
    AddressLine2 nvarchar(60) NULL,
    City nvarchar(30) NOT NULL,
    StateProvince nvarchar(50) NOT NULL,
    CountryRegion nvarchar(50) NOT NULL,
    PostalCode nvarchar(15) NOT NULL,
    rowguid uniqueidentifier ROWGUIDCOL NOT NULL CONSTRAINT DF_Address_rowguid DEFAULT (newid()),
    ModifiedDate datetime NOT NULL CONSTRAINT DF_Address_ModifiedDate DEFAULT (getdate())
);

CREATE TABLE SalesLT.CustomerAddress (
    CustomerID int NOT NULL,
    AddressID int NOT NULL,
    AddressType nvarchar(50) NOT NULL,
    rowguid uniqueidentifier ROWGUIDCOL NOT NULL CONSTRAINT DF_CustomerAddress_rowguid DEFAULT (newid()),
    ModifiedDate datetime NOT NULL CONSTRAINT DF_CustomerAddress_ModifiedDate DEFAULT (getdate()),
    CONSTRAINT PK_CustomerAddress_CustomerID_AddressID PRIMARY KEY CLUSTERED (CustomerID, AddressID)
);
GO

SET IDENTITY_INSERT SalesLT.Customer ON;
INSERT INTO SalesLT.Customer (CustomerID, NameStyle, Title, FirstName, MiddleName, LastName, Suffix, CompanyName,
    SalesPerson, EmailAddress, Phone, PasswordHash, PasswordSalt, rowguid, ModifiedDate) VALUES
    (1, 0, N'Mr.', N'Daniel', N'J.', N'Hartley', NULL, N'Riverside Bike Shop', N'adventure-works\linda3',
     N'daniel0@adventure-works.com', N'245-555-0173', 'q2VbX8mJ4nR1tL6wZ0cF3hK9pD5sY7aE1uG4iO8=', 'Kp3vQ9w=',
     '4B1E8D2A-6F3C-4A97-B5D0-2C8E7F1A9B36', '2005-08-01 00:00:00'),
    (2, 0, N'Ms.', N'Helena', NULL, N'Voss', NULL, N'Summit Sporting Goods', N'adventure-works\jose1',
     N'helena1@adventure-works.com', N'170-555-0127', 'Fh7Lw2Nq9Xc4Rt1Mv8Bz3Kd6Sy0Gp5Ja2Ue7Wi4=', 'T8mZ2qA=',
     'D93A5C71-2E8B-4F06-A4D1-7B6C0E9F3A52', '2006-08-01 00:00:00'),
    (3, 0, N'Mr.', N'Tomas', N'R.', N'Lindqvist', N'Jr.', N'Trailhead Outfitters', N'adventure-works\shu0',
     N'tomas2@adventure-works.com', N'1 (11) 500 555-0142', 'Xn4Pb8Vr1Cs6Lk3Hm9Qw2Ty5Jf0Dg7Za4Eo1Ui8=', 'wE6rT1y=',
     '7F2C9B4E-1A6D-4E83-9C57-D0B3A8E6F214', '2007-07-01 00:00:00'),
    (4, 0, N'Mr.', N'Markus', NULL, N'Geist', NULL, N'Rhein Radsport', N'adventure-works\jae0',
     N'markus0@adventure-works.com', N'49 (0)221 555-0155', 'Lm5Tq8Wn2Zr7Ck4Hv1Bx6Pd9Sf3Gj0Ya5Ue2Oi7=', 'Rb4nX7e=',
     '6E9A2C4D-8B1F-4D37-A5E0-C3F7B9D1E862', '2007-08-01 00:00:00');
SET IDENTITY_INSERT SalesLT.Customer OFF;

SET IDENTITY_INSERT SalesLT.Address ON;
INSERT INTO SalesLT.Address (AddressID, AddressLine1, AddressLine2, City, StateProvince, CountryRegion, PostalCode, rowguid, ModifiedDate) VALUES
    (1, N'2251 Elm Street', NULL, N'Everett', N'Washington', N'United States', N'98201', '1D7A3E95-8B2C-4F60-A3E1-5C9B7D2F4E08', '2006-09-01 00:00:00'),
    (2, N'68 Kingsway', N'Unit 4', N'Burnaby', N'British Columbia', N'Canada', N'V5H 2A9', '8E4B6C13-7D9A-4A25-B8F2-3E1D6C5A9B70', '2007-09-01 00:00:00'),
    (3, N'790 Lakeshore Boulevard', NULL, N'Toronto', N'Ontario', N'Canada', N'M4W 3L8', 'B2F5D8A6-3C1E-4D97-8A64-9F0E2B7C5D13', '2007-09-01 00:00:00'),
    (4, N'Hohenzollernring 57', NULL, N'Köln', N'Nordrhein-Westfalen', N'Germany', N'50672', '0F8C3D6A-2B7E-4E91-9C45-A1D8E5B3F720', '2007-09-01 00:00:00'),
    (5, N'Königsallee 12', NULL, N'Düsseldorf', N'Nordrhein-Westfalen', N'Germany', N'40212', '4A7D1F9B-6C3E-4B58-8D02-E9B5C2A6F143', '2007-09-01 00:00:00');
SET IDENTITY_INSERT SalesLT.Address OFF;

INSERT INTO SalesLT.CustomerAddress (CustomerID, AddressID, AddressType, rowguid, ModifiedDate) VALUES
    (1, 1, N'Main Office', '5A9E2D7C-4B1F-4C68-9D03-E7A6B5C8F241', '2006-09-01 00:00:00'),
    (2, 2, N'Main Office', 'F6C3B8E1-9A4D-4B72-8E15-2D0A7C9B6E34', '2007-09-01 00:00:00'),
    (3, 3, N'Shipping', '03D8A7F2-6E5B-4C19-A2D4-8B1F9E3C7A65', '2007-09-01 00:00:00'),
    (4, 4, N'Main Office', '9B2E5A8C-1D4F-4C76-B3A9-E0F6D2C8B514', '2007-09-01 00:00:00'),
    (4, 5, N'Shipping', 'D5C8F1A3-7E2B-4A69-9F04-3B6E8D1C7A25', '2007-09-01 00:00:00');
