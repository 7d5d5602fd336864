-- Stand-in for the host's people archive (People.mdb): schema and seed for the host SDK stand-in.
CREATE TABLE PeopleEntityName (EntityName TEXT PRIMARY KEY, EntityDescription TEXT NOT NULL, Image BLOB NOT NULL);
CREATE TABLE People (Id INTEGER PRIMARY KEY AUTOINCREMENT, EntityName TEXT NOT NULL, NameComplete TEXT NOT NULL, Trash INTEGER NOT NULL DEFAULT 0);
-- A blank 16x16 placeholder image for each category.
INSERT INTO PeopleEntityName (EntityName, EntityDescription, Image) VALUES
 ('Customer', 'Clienti', X'89504e470d0a1a0a0000000d49484452000000100000001008060000001ff3ff610000001a4944415478da63f8ffff3f03259861d4805103460d182e060000c5adfd1fec216cbd0000000049454e44ae426082'),
 ('Supplier', 'Fornitori', X'89504e470d0a1a0a0000000d49484452000000100000001008060000001ff3ff610000001a4944415478da63f8ffff3f03259861d4805103460d182e060000c5adfd1fec216cbd0000000049454e44ae426082');
INSERT INTO People (Id, EntityName, NameComplete) VALUES
 (1, 'Customer', 'Bianchi Mario'),
 (2, 'Customer', 'Rossi Luca'),
 (3, 'Customer', 'Russo Anna'),
 (4, 'Customer', 'Verdi Paola'),
 (5, 'Supplier', 'Alfa Forniture'),
 (6, 'Supplier', 'Gamma Ricambi');
