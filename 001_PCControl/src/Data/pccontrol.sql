-- Schema of pccontrol.mdb (|DataDirectory|\pccontrol.mdb: the TableAdapters and Formum's own SQL).
-- The OleDb stand-in creates the database from this file when it is missing.

CREATE TABLE agenda (id INTEGER PRIMARY KEY AUTOINCREMENT, tarefa VARCHAR(255), hora VARCHAR(255),
    minuto VARCHAR(255), data DATETIME, anexo VARCHAR(255));
CREATE TABLE tempo (tempid INTEGER PRIMARY KEY AUTOINCREMENT, temp DATETIME);
CREATE TABLE datadel (delid INTEGER PRIMARY KEY AUTOINCREMENT, deldia DATETIME);
CREATE TABLE pesquisa (pesqid INTEGER PRIMARY KEY AUTOINCREMENT, pesqdatainicial DATETIME, pesqdatafinal DATETIME);
CREATE TABLE rega (idchave INTEGER PRIMARY KEY AUTOINCREMENT, chave VARCHAR(255), rgnome VARCHAR(255));
CREATE TABLE imagens (imgid INTEGER PRIMARY KEY AUTOINCREMENT, imgpc VARCHAR(255), imguser VARCHAR(255),
    imgdata DATETIME, imgfoto BLOB, imgtipo VARCHAR(255), imghora DATETIME);

-- The agenda's entries, earliest first (EliminarPassados takes the first row as the next one due),
-- under the names Formum reads. Formum deletes through it by DataSeguInt.
CREATE VIEW conagenda AS
    SELECT data AS DATAAGEND, id AS DATASEGUINT, hora AS HORAAGEND, minuto AS MINUAGEND
    FROM agenda ORDER BY data, CAST(hora AS INTEGER), CAST(minuto AS INTEGER);
CREATE TRIGGER conagenda_delete INSTEAD OF DELETE ON conagenda
BEGIN
    DELETE FROM agenda WHERE id = old.DATASEGUINT;
END;

-- ExecutarAgenda reads the next entry due from its first row, in the order of conagenda: date,
-- id, hour and minute under the names it reads, with no user.
CREATE VIEW Conta AS
    SELECT data, id AS Serie, hora AS Hora, minuto AS checkerror, '' AS Utilizador
    FROM agenda ORDER BY data, CAST(hora AS INTEGER), CAST(minuto AS INTEGER);

-- AvisaValidade and Confirmavalidade read its first row (an empty table gives neither notice).
CREATE TABLE CONVAR (NOMEDORGAOMES VARCHAR(255));

-- Saved queries behind the other TableAdapters whose definitions the code does not give: their
-- columns as the adapters map them, and no rows.
CREATE TABLE concamara (conid INTEGER, conpasta VARCHAR(255), contempo VARCHAR(255), conpausa VARCHAR(255),
    consom VARCHAR(255), confolha VARCHAR(255), conativas VARCHAR(255));
CREATE TABLE conimagens (conid INTEGER, conpasta VARCHAR(255), conpausa VARCHAR(255), contempo VARCHAR(255),
    conativas VARCHAR(255), confolha VARCHAR(255), consom VARCHAR(255));
CREATE TABLE conimgdata (dt VARCHAR(255), [desc] VARCHAR(255), d2 VARCHAR(255), title VARCHAR(255),
    de VARCHAR(255), uri VARCHAR(255), origin VARCHAR(255), score VARCHAR(255));
CREATE TABLE conpesquisa (dt VARCHAR(255), [desc] VARCHAR(255), d2 VARCHAR(255), title VARCHAR(255),
    de VARCHAR(255), uri VARCHAR(255), origin VARCHAR(255), score VARCHAR(255));
CREATE TABLE condelete30 (Control_ID VARCHAR(255), Measurement_ID VARCHAR(255), Cluster_Combination_ID VARCHAR(255),
    K VARCHAR(255), Alpha VARCHAR(255), P_Cut_Off VARCHAR(255), Correlation_Time_ms VARCHAR(255));
CREATE TABLE condelete60 (Control_ID VARCHAR(255), Measurement_ID VARCHAR(255), Cluster_Combination_ID VARCHAR(255),
    K VARCHAR(255), Alpha VARCHAR(255), P_Cut_Off VARCHAR(255), Correlation_Time_ms VARCHAR(255));
CREATE TABLE condelete90 (id_pc VARCHAR(255), work_station VARCHAR(255), output VARCHAR(255), card_number VARCHAR(255),
    card_credits VARCHAR(255), seconds VARCHAR(255), clock_count VARCHAR(255));
CREATE TABLE conte (id_utente VARCHAR(255), nome VARCHAR(255), cognome VARCHAR(255), [user] VARCHAR(255),
    pass VARCHAR(255), email VARCHAR(255), foto VARCHAR(255));
