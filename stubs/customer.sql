-- Stand-in for the customer's database (a SQL Server DSN at the customer): MariaDB, read
-- through ODBC. Table CLIENT holds the columns the default DBQuery reads.
CREATE DATABASE IF NOT EXISTS customerdb;
USE customerdb;
CREATE TABLE IF NOT EXISTS CLIENT (
    ClientID VARCHAR(20) NOT NULL,
    Engagement VARCHAR(20) NOT NULL,
    Name1 VARCHAR(100),
    NameSort VARCHAR(100),
    PRIMARY KEY (ClientID, Engagement)
);
CREATE USER IF NOT EXISTS 'customer'@'127.0.0.1' IDENTIFIED BY 'customer';
CREATE USER IF NOT EXISTS 'customer'@'localhost' IDENTIFIED BY 'customer';
GRANT ALL ON customerdb.* TO 'customer'@'127.0.0.1';
GRANT ALL ON customerdb.* TO 'customer'@'localhost';
