-- Schema of pc_control.mdb (frmLog: Application.StartupPath & "\pc_control.mdb").
-- The OleDb stand-in creates the database from this file when it is missing.

-- frmLog reads the first row's Pass and changes it only where Pass = '1'.
CREATE TABLE Tabela1 (Id INTEGER PRIMARY KEY AUTOINCREMENT, Pass VARCHAR(255));
INSERT INTO Tabela1 (Pass) VALUES ('1');
