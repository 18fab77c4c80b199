-- The Novelty tables that the program reads (schema only, no rows).
CREATE TABLE dbo.tblCustomer (
    ID int IDENTITY(1,1) NOT NULL,
    FirstName nvarchar(20) NULL,
    LastName nvarchar(30) NULL,
    Company nvarchar(50) NULL,
    Address nvarchar(50) NULL,
    City nvarchar(30) NULL,
    State nvarchar(2) NULL,
    PostalCode nvarchar(9) NULL,
    Phone nvarchar(15) NULL,
    Fax nvarchar(15) NULL,
    Email nvarchar(100) NULL,
    LastNameSoundex nvarchar(4) NULL,
    CONSTRAINT PK_tblCustomer PRIMARY KEY (ID)
);

CREATE TABLE dbo.tblOrder (
    ID int IDENTITY(1,1) NOT NULL,
    CustomerID int NULL,
    OrderDate datetime NULL,
    Amount money NULL,
    CONSTRAINT PK_tblOrder PRIMARY KEY (ID),
    CONSTRAINT FK_tblOrder_tblCustomer FOREIGN KEY (CustomerID) REFERENCES tblCustomer (ID)
);
