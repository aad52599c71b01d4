-- Stand-in for the board's own database, behind the web-service stand-in: the organizations,
-- their accounts, and the two procedures the sync service calls.
CREATE DATABASE IF NOT EXISTS eioboard;
USE eioboard;
CREATE TABLE IF NOT EXISTS Organizations (
    OrganizationSys BIGINT PRIMARY KEY,
    OrganizationKey VARCHAR(100) COLLATE utf8mb4_bin NOT NULL
);
CREATE TABLE IF NOT EXISTS Accounts (
    AccountSys BIGINT AUTO_INCREMENT PRIMARY KEY,
    OrganizationSys BIGINT NOT NULL,
    AccountID VARCHAR(100) NOT NULL,
    AccountName VARCHAR(255),
    Active INT,
    UNIQUE KEY (OrganizationSys, AccountID)
);
-- The organization the start command's config authenticates as.
INSERT IGNORE INTO Organizations VALUES (1012, 'TEST');

DELIMITER //
CREATE OR REPLACE PROCEDURE eb_AuthenticateOrganization(IN p_OrganizationSys BIGINT, IN p_OrganizationKey VARCHAR(100))
BEGIN
    SELECT COUNT(*) AS OrganizationValidated FROM Organizations
    WHERE OrganizationSys = p_OrganizationSys AND OrganizationKey = p_OrganizationKey;
END //
-- Values in the order Main.UpdateAccountInfo sends them; p_AccountSys and p_Reserved come as NULL.
CREATE OR REPLACE PROCEDURE eb_InsertUpdateAccounts(IN p_AccountSys BIGINT, IN p_AccountName VARCHAR(255), IN p_Active INT,
    IN p_Reserved VARCHAR(255), IN p_AccountID VARCHAR(100), IN p_OrganizationSys BIGINT)
BEGIN
    INSERT INTO Accounts (OrganizationSys, AccountID, AccountName, Active)
    VALUES (p_OrganizationSys, p_AccountID, p_AccountName, p_Active)
    ON DUPLICATE KEY UPDATE AccountName = p_AccountName, Active = p_Active;
END //
DELIMITER ;

CREATE USER IF NOT EXISTS 'board'@'127.0.0.1' IDENTIFIED BY 'board';
CREATE USER IF NOT EXISTS 'board'@'localhost' IDENTIFIED BY 'board';
GRANT ALL ON eioboard.* TO 'board'@'127.0.0.1';
GRANT ALL ON eioboard.* TO 'board'@'localhost';
