-- Schema of dados.mdb (frmregisto: the registration keys). No key ships in it.
-- The OleDb stand-in creates the database from this file when it is missing.

CREATE TABLE dados (id INTEGER PRIMARY KEY AUTOINCREMENT, codigo VARCHAR(255), nome VARCHAR(255),
    email VARCHAR(255), passwd VARCHAR(255), estado VARCHAR(255), maquina VARCHAR(255));
