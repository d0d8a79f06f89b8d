-- App.exe's Data/Cheques.mdb (opened through the OleDb stand-in as SQLite): created in bin/ by App.vbproj where absent.
-- The tables and columns that splash.updDb probes.
CREATE TABLE listeNo (id INTEGER PRIMARY KEY, couleur varchar(50));
CREATE TABLE Billet2 (id INTEGER PRIMARY KEY, nbCopy int, preassemble yesno, nbBatchs int, reverse yesno);
CREATE TABLE copie2 (id INTEGER PRIMARY KEY, cp2Desing1 varchar(255), cp2Desing1FontName varchar(50), cp2Desing1FontSize double, cp2Desing1FontStyle int,
  cp2DesingGauche int, cp2DesingHaut int, cp2no1Gauche int, cp2no1Haut int, cp2no2Gauche int, cp2no2Haut int, cp2no3Gauche int, cp2no3Haut int,
  cp2no4Gauche int, cp2no4Haut int, cp2noDepart int, gaucheImage_cp2 int, hautImage_cp2 int, largeurImage_cp2 int, note2 varchar(255),
  noteFontName2 varchar(50), noteFontSize2 double, noteFontStyle2 int, noteGauche2 int, noteHaut2 int, micr_cp2 yesno);
CREATE TABLE copie3 (id INTEGER PRIMARY KEY, cp3Desing1 varchar(255), cp3Desing1FontName varchar(50), cp3Desing1FontSize double, cp3Desing1FontStyle int,
  cp3DesingGauche int, cp3DesingHaut int, cp3no1Gauche int, cp3no1Haut int, cp3no2Gauche int, cp3no2Haut int, cp3no3Gauche int, cp3no3Haut int,
  cp3no4Gauche int, cp3no4Haut int, cp3noDepart int, gaucheImage_cp3 int, hautImage_cp3 int, largeurImage_cp3 int, note3 varchar(255),
  noteFontName3 varchar(50), noteFontSize3 double, noteFontStyle3 int, noteGauche3 int, noteHaut3 int, micr_cp3 yesno);
CREATE TABLE tblChqTxtCpi1 (idTxt INTEGER PRIMARY KEY, idCopie INTEGER, txtTexte CHAR(254), txtTop integer, txtLeft integer, txtFontName char(50), txtFontSize single, txtFontStyle integer, txtRot integer);
CREATE TABLE tblChqTxtCpi2 (idTxt INTEGER PRIMARY KEY, idCopie INTEGER, txtTexte CHAR(254), txtTop integer, txtLeft integer, txtFontName char(50), txtFontSize single, txtFontStyle integer, txtRot integer);
CREATE TABLE tblChqTxtCpi3 (idTxt INTEGER PRIMARY KEY, idCopie INTEGER, txtTexte CHAR(254), txtTop integer, txtLeft integer, txtFontName char(50), txtFontSize single, txtFontStyle integer, txtRot integer);
-- nettoyage: when the clean-up page was last printed.
CREATE TABLE nettoyage (dateDernier datetime);
INSERT INTO nettoyage VALUES (NULL);
-- banque: the bank list (Tools > Edit banks).
CREATE TABLE banque (idBanque INTEGER PRIMARY KEY, nomBanque varchar(50));
-- Billets: the ticket layouts of the billets window, one per row, with one sample.
CREATE TABLE Billets (id INTEGER PRIMARY KEY, nomBillet varchar(50), nbLarge int, nbHaut int, nbBillets int, noDepart int, nbChiffre int,
  prefixe varchar(20), suffixe varchar(20), nbCopy int, preassemble yesno, typePapier varchar(50), portrait yesno, paysage yesno, typeImpression varchar(20),
  no1Haut int, no1Gauche int, no1FontName varchar(50), no1FontSize double, no1FontStyle int, no1Coul varchar(50), rot1 int,
  no2Haut int, no2Gauche int, no2FontName varchar(50), no2FontSize double, no2FontStyle int, no2Coul varchar(50), rot2 int,
  no3Haut int, no3Gauche int, no3FontName varchar(50), no3FontSize double, no3FontStyle int, no3Coul varchar(50), rot3 int,
  no4Haut int, no4Gauche int, no4FontName varchar(50), no4FontSize double, no4FontStyle int, no4Coul varchar(50), rot4 int,
  textBoxHaut int, textBoxGauche int, textBoxFontName varchar(50), textBoxFontSize double, textBoxFontStyle int, rotTxt int, texte text,
  adresseImage varchar(255), hautImage int, gaucheImage int, largeurImage int);
INSERT INTO Billets VALUES (1, 'Sample ticket', 2, 5, 10, 1, 5, 'N', '', 1, 0, 'Letter', 1, 0, 'Normal',
  10, 10, 'Arial', 12, 0, 'A=''255'' R=''0'' G=''0'' B=''0''', 0,
  10, 70, 'Arial', 10, 0, 'A=''255'' R=''255'' G=''0'' B=''0''', 0,
  0, 0, '', 10, 0, 'A=''255'' R=''0'' G=''0'' B=''0''', 0,
  0, 0, '', 10, 0, 'A=''255'' R=''0'' G=''0'' B=''0''', 0,
  25, 10, 'Arial', 10, 0, 0, 'Admit one',
  '', 0, 0, 0);
