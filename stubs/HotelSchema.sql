-- Stand-in for the hotel system's database: the tran codes that the mapping screens offer.
CREATE TABLE IF NOT EXISTS Tranlist (
    Code VARCHAR(50) NOT NULL PRIMARY KEY,
    Description VARCHAR(100)
);
