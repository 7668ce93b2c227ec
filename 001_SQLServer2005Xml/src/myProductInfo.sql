CREATE TABLE dbo.myProductInfo (
    品番 nvarchar(10) NOT NULL PRIMARY KEY,
    品名 nvarchar(50) NOT NULL,
    単価 int NOT NULL,
    仕入先 nchar(10) NOT NULL
);
