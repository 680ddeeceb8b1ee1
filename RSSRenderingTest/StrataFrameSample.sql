-- Schema of the StrataFrameSample database used by this project (dbo.Customers).
-- Column types, lengths and NOT NULLs follow StrataFrameSampleDataSet and CustomersTableAdapter.
CREATE TABLE dbo.Customers (
    cust_pk INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    cust_Company NVARCHAR(150) NOT NULL,
    cust_Prefix NVARCHAR(20) NOT NULL,
    cust_FirstName NVARCHAR(60) NOT NULL,
    cust_MiddleName NVARCHAR(60) NOT NULL,
    cust_LastName NVARCHAR(60) NOT NULL,
    cust_Suffix NVARCHAR(20) NOT NULL,
    cust_Address1 NVARCHAR(150) NOT NULL,
    cust_Address2 NVARCHAR(150) NOT NULL,
    cust_City NVARCHAR(60) NOT NULL,
    cust_State NVARCHAR(128) NOT NULL,
    cust_Postal VARCHAR(20) NOT NULL,
    cust_Country NVARCHAR(120) NOT NULL,
    cust_Email VARCHAR(100) NOT NULL,
    cust_PhoneDay VARCHAR(20) NOT NULL,
    cust_PhoneDayType INT NOT NULL,
    cust_PhoneNight VARCHAR(20) NOT NULL,
    cust_PhoneNightType INT NOT NULL,
    cust_Created DATETIME NOT NULL,
    cust_Version INT NOT NULL
);
GO
