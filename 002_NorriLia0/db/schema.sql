-- Tables of the shop database (MariaDB), loaded by start.sh before the procedures and the seed.
SET sql_mode = '';

-- Counters registered on this branch (001's "Generate File", read again by 002's counter check).
CREATE TABLE IF NOT EXISTS CounterRegister (
    CR_ID INT AUTO_INCREMENT PRIMARY KEY,
    CounterName VARCHAR(100) NOT NULL,
    CounterSystemName VARCHAR(100) NOT NULL UNIQUE,
    CounterActiveStatus INT NOT NULL DEFAULT 0,
    WebId INT NULL,
    WebActiveId INT NULL,
    UpdatedOn DATETIME NOT NULL
);
