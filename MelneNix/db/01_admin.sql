-- Admin database: which server, database and user serve each agency code (read by frmLogin).
CREATE DATABASE IF NOT EXISTS db_admin;
USE db_admin;
CREATE TABLE IF NOT EXISTS Agenzie (
  codice INT PRIMARY KEY,
  `Server` VARCHAR(100),
  `Database` VARCHAR(64),
  Username VARCHAR(64)
);
-- frmLogin connects with this user and the password text its code holds.
CREATE USER IF NOT EXISTS 'client_win'@'localhost' IDENTIFIED BY '<DB_PASSWORD>';
CREATE USER IF NOT EXISTS 'client_win'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
GRANT SELECT ON db_admin.* TO 'client_win'@'localhost';
GRANT SELECT ON db_admin.* TO 'client_win'@'127.0.0.1';
