-- Schema of Clients.mdb (an SQLite file): sqlite3 Clients.mdb < Clients.sql
CREATE TABLE [Admin] ([Login] TEXT PRIMARY KEY, [Password] TEXT);
CREATE TABLE [Clients] ([Login] TEXT PRIMARY KEY, [Password] TEXT);
INSERT INTO [Admin] ([Login], [Password]) VALUES ('Admin', 'admin');
