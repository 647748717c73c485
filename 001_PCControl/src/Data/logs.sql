-- Schema of logs.mdb (frmregisto: the log of registrations).
-- The OleDb stand-in creates the database from this file when it is missing.

CREATE TABLE dados (id VARCHAR(255), ip VARCHAR(255), maquina VARCHAR(255));
