-- The online store's catalogue database StoreCatalog, as far as frmAndroidImage and
-- frmSEARCH_ONLINE read and write it. Status NULL or 0 = shown in the store, 1 = not yet.
-- Plain T-SQL that MariaDB also takes as it is; stubs/start.sh loads it into an empty StoreCatalog.
CREATE TABLE ImageTable(
    ID int NOT NULL PRIMARY KEY,
    Name nvarchar(200) NULL,
    Category nvarchar(100) NULL,
    RegularName nvarchar(200) NULL
);
CREATE TABLE Master_Product(
    ID int NOT NULL PRIMARY KEY,
    Name nvarchar(200) NULL,
    Parent nvarchar(200) NULL,
    Isgroup int NULL,
    Status int NULL,
    ImageID int NULL
);
