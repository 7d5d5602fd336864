-- Schema and seed of the invoice module stand-in (Invoice.mdb): invoices (1) and credit notes (2) of the customers, dated this year and last year.
CREATE TABLE Documents (Id INTEGER PRIMARY KEY AUTOINCREMENT, SubEntityType INTEGER NOT NULL, DocumentNumber INTEGER NOT NULL, DocumentDate DATETIME NOT NULL, IdPeople INTEGER NOT NULL, PeopleEntityName TEXT NOT NULL, PeopleName TEXT NOT NULL, TotalIVA REAL NOT NULL);
INSERT INTO Documents (SubEntityType, DocumentNumber, DocumentDate, IdPeople, PeopleEntityName, PeopleName, TotalIVA) VALUES
 (1, 1, date('now', 'localtime'), 1, 'Customer', 'Bianchi Mario', 112.20),
 (1, 2, date('now', 'localtime'), 1, 'Customer', 'Bianchi Mario', 124.40),
 (1, 3, date('now', 'localtime'), 2, 'Customer', 'Rossi Luca', 136.60),
 (1, 4, date('now', 'localtime'), 2, 'Customer', 'Rossi Luca', 148.80),
 (1, 5, date('now', 'localtime'), 3, 'Customer', 'Russo Anna', 161.00),
 (1, 6, date('now', 'localtime'), 3, 'Customer', 'Russo Anna', 173.20),
 (1, 7, date('now', 'localtime'), 4, 'Customer', 'Verdi Paola', 185.40),
 (1, 8, date('now', 'localtime'), 4, 'Customer', 'Verdi Paola', 197.60),
 (1, 1, date('now', 'localtime', '-1 year'), 1, 'Customer', 'Bianchi Mario', 112.20),
 (1, 2, date('now', 'localtime', '-1 year'), 2, 'Customer', 'Rossi Luca', 124.40),
 (1, 3, date('now', 'localtime', '-1 year'), 3, 'Customer', 'Russo Anna', 136.60),
 (1, 4, date('now', 'localtime', '-1 year'), 4, 'Customer', 'Verdi Paola', 148.80),
 (2, 1, date('now', 'localtime'), 1, 'Customer', 'Bianchi Mario', 112.20),
 (2, 2, date('now', 'localtime'), 2, 'Customer', 'Rossi Luca', 124.40),
 (2, 3, date('now', 'localtime'), 3, 'Customer', 'Russo Anna', 136.60),
 (2, 4, date('now', 'localtime'), 4, 'Customer', 'Verdi Paola', 148.80);
