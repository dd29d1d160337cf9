-- The MySQL database appdata that General_Class.Insert_MYSQL writes to (table contacts).
-- stubs/start.sh loads it into MariaDB when appdata is empty.
CREATE TABLE contacts(
    id int NOT NULL AUTO_INCREMENT PRIMARY KEY,
    companyname varchar(200) NULL,
    phone varchar(50) NULL,
    city varchar(100) NULL,
    email varchar(200) NULL,
    datafile text NULL,
    name varchar(200) NULL
);
