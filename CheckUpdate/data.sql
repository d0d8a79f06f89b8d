-- The data file `data` of CheckUpdate.exe and Cheque.exe (SQLite). The booleans are stored as True/False text.
CREATE TABLE setting_tb (serial TEXT, state TEXT, Version TEXT, versionNumber INTEGER, PrintLatin TEXT,
  cTemplate INTEGER, cFont INTEGER, cSize INTEGER, cbold TEXT, cslash TEXT,
  cFontNumber INTEGER, cSizeNumber INTEGER, cboldNumber TEXT, charSupport TEXT);
INSERT INTO setting_tb VALUES ('', '', '3.0', 30, 'False', 0, 4, 2, 'False', 'False', 4, 4, 'True', '*');
CREATE TABLE ChequeList (id TEXT, regdate TEXT, mablagh TEXT, sarresid TEXT, havale TEXT, state TEXT);
