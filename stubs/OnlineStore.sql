-- The online store's database OnlineStore, as far as DownloadProduct reads it (the posted
-- orders, their status rows and the store's customers). Plain T-SQL that MariaDB also takes
-- as it is; stubs/start.sh loads it into an empty OnlineStore.
CREATE TABLE Master_Account(
    ID bigint NOT NULL PRIMARY KEY,
    Name nvarchar(200) NULL,
    Fullname nvarchar(200) NULL,
    Address1 nvarchar(200) NULL,
    City nvarchar(100) NULL,
    Phone1 nvarchar(50) NULL,
    Pin nvarchar(20) NULL,
    Password nvarchar(100) NULL
);
CREATE TABLE Online_Postorder(
    ID int NOT NULL PRIMARY KEY,
    Product bigint NULL,
    Batch bigint NULL,
    Qty decimal(15,3) NULL,
    Rate decimal(18,2) NULL,
    Amount decimal(18,2) NULL,
    Customer bigint NULL,
    Ref_ID bigint NULL,
    Date datetime NULL,
    Status nvarchar(50) NULL
);
CREATE TABLE Online_Postorder_status(
    ID int NOT NULL PRIMARY KEY,
    Customer bigint NULL,
    Status nvarchar(50) NULL
);
