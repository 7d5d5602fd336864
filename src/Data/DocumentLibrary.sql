-- The archive DocumentLibrary.mdb: schema and the version it starts at (SQLite's dialect).
CREATE TABLE Settings (Id INTEGER PRIMARY KEY AUTOINCREMENT, SettingsName TEXT NOT NULL, SettingsValue TEXT);
INSERT INTO Settings (SettingsName, SettingsValue) VALUES ('VersionMajor', '1'), ('VersionMinor', '0'), ('VersionBuild', '0'), ('VersionRevision', '0');
CREATE TABLE Document_Group (Id INTEGER PRIMARY KEY AUTOINCREMENT, Description TEXT);
CREATE TABLE Document_Group_Details (Id INTEGER PRIMARY KEY AUTOINCREMENT, IdGroup INTEGER NOT NULL REFERENCES Document_Group (Id) ON DELETE CASCADE, EntityName TEXT NOT NULL, SubEntityType INTEGER NOT NULL);
