-- App.exe's config.ls (opened through the OleDb stand-in as SQLite): created in bin/ by App.vbproj where absent.
-- tblVers: the trial's end date; NULL until the first start sets it one month ahead.
CREATE TABLE tblVers ("date" datetime);
INSERT INTO tblVers VALUES (NULL);
-- pw: the login password (initial password: admin).
CREATE TABLE pw (pass varchar(50));
INSERT INTO pw VALUES ('admin');
-- tblStatImpression: what was printed, for the production report.
CREATE TABLE tblStatImpression (dateImp datetime, nbImpression int, nomJob varchar(50), nbCheckPage int, nbCopie int, form varchar(50), idClient int);
