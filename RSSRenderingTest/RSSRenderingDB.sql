-- Schema of the RSSRenderingDB database used by this project (dbo.Customer).
-- Column types, lengths and NOT NULLs follow RSSRenderingDBDataSet and CustomerTableAdapter.
CREATE TABLE dbo.Customer (
    cu_id INT IDENTITY(1,1) PRIMARY KEY,
    cu_Name VARCHAR(50) NOT NULL,
    cu_Address VARCHAR(50) NOT NULL,
    cu_City VARCHAR(50) NOT NULL,
    cu_State VARCHAR(50) NOT NULL,
    cu_StateCode CHAR(2) NULL
);
GO
