-- The service's database: its table of city names, the read-only user the service connects as
-- (src/Web.config) and a few sample cities. Safe to run twice.
CREATE DATABASE IF NOT EXISTS DBService;
CREATE TABLE IF NOT EXISTS DBService.City (
    Id INT AUTO_INCREMENT PRIMARY KEY,
    Name VARCHAR(100) NOT NULL
);
CREATE USER IF NOT EXISTS 'dbservice'@'localhost' IDENTIFIED BY 'dbservice';
GRANT SELECT ON DBService.City TO 'dbservice'@'localhost';
INSERT IGNORE INTO DBService.City (Id, Name) VALUES
    (1, 'London'), (2, 'Paris'), (3, 'Berlin'), (4, 'Madrid'), (5, 'Rome');
