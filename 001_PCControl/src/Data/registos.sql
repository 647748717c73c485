-- Schema of registos.mdb (frmregisto2: the activation codes and their users). No code ships in it.
-- The OleDb stand-in creates the database from this file when it is missing.

CREATE TABLE IDchaves (Idcodigo VARCHAR(255), Codigo VARCHAR(255), Email VARCHAR(255), Maquina VARCHAR(255),
    Estado VARCHAR(255), nome VARCHAR(255));
CREATE TABLE users (id INTEGER PRIMARY KEY AUTOINCREMENT, nome VARCHAR(255), email VARCHAR(255),
    maquina VARCHAR(255), estado VARCHAR(255), Idcodigo VARCHAR(255));
