-- Die Datenbank, die Login.vb abfragt, und ihr Benutzer aus app.config.
-- Laden: mysql -u root < src/klassentreffdb.sql
CREATE DATABASE IF NOT EXISTS klassentreffdb;
CREATE TABLE IF NOT EXISTS klassentreffdb.Users (
    Username VARCHAR(100) NOT NULL,
    Password VARCHAR(100) NOT NULL,
    email VARCHAR(255)
);
CREATE USER IF NOT EXISTS 'example_user'@'localhost' IDENTIFIED BY 'example_password';
GRANT SELECT, INSERT ON klassentreffdb.Users TO 'example_user'@'localhost';
