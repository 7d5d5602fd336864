-- Schema and seed of the transport document module stand-in (Transport.mdb): transport documents (1) of customers and suppliers, dated this year and last year.
CREATE TABLE Documents (Id INTEGER PRIMARY KEY AUTOINCREMENT, SubEntityType INTEGER NOT NULL, DocumentNumber INTEGER NOT NULL, DocumentDate DATETIME NOT NULL, IdPeople INTEGER NOT NULL, PeopleEntityName TEXT NOT NULL, PeopleName TEXT NOT NULL, TotalIVA REAL NOT NULL);
INSERT INTO Documents (SubEntityType, DocumentNumber, DocumentDate, IdPeople, PeopleEntityName, PeopleName, TotalIVA) VALUES
 (1, 11, date('now', 'localtime'), 1, 'Customer', 'Bianchi Mario', 234.20),
 (1, 12, date('now', 'localtime'), 1, 'Customer', 'Bianchi Mario', 246.40),
 (1, 13, date('now', 'localtime'), 2, 'Customer', 'Rossi Luca', 258.60),
 (1, 14, date('now', 'localtime'), 2, 'Customer', 'Rossi Luca', 270.80),
 (1, 15, date('now', 'localtime'), 3, 'Customer', 'Russo Anna', 283.00),
 (1, 16, date('now', 'localtime'), 3, 'Customer', 'Russo Anna', 295.20),
 (1, 17, date('now', 'localtime'), 4, 'Customer', 'Verdi Paola', 307.40),
 (1, 18, date('now', 'localtime'), 4, 'Customer', 'Verdi Paola', 319.60),
 (1, 19, date('now', 'localtime'), 5, 'Supplier', 'Alfa Forniture', 331.80),
 (1, 20, date('now', 'localtime'), 5, 'Supplier', 'Alfa Forniture', 344.00),
 (1, 21, date('now', 'localtime'), 6, 'Supplier', 'Gamma Ricambi', 356.20),
 (1, 22, date('now', 'localtime'), 6, 'Supplier', 'Gamma Ricambi', 368.40),
 (1, 1, date('now', 'localtime', '-1 year'), 1, 'Customer', 'Bianchi Mario', 112.20),
 (1, 2, date('now', 'localtime', '-1 year'), 2, 'Customer', 'Rossi Luca', 124.40),
 (1, 3, date('now', 'localtime', '-1 year'), 3, 'Customer', 'Russo Anna', 136.60),
 (1, 4, date('now', 'localtime', '-1 year'), 4, 'Customer', 'Verdi Paola', 148.80),
 (1, 5, date('now', 'localtime', '-1 year'), 5, 'Supplier', 'Alfa Forniture', 161.00),
 (1, 6, date('now', 'localtime', '-1 year'), 6, 'Supplier', 'Gamma Ricambi', 173.20);
