-- Schema of Logbook.mdb (frmregisto2: the log of the activation codes used).
-- The OleDb stand-in creates the database from this file when it is missing.

CREATE TABLE IDchaves (Idcodigo VARCHAR(255), Codigo VARCHAR(255), Email VARCHAR(255), Maquina VARCHAR(255),
    Estado VARCHAR(255), nome VARCHAR(255));
