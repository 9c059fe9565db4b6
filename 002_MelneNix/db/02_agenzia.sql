-- Agency database: the tables and columns the program's jobs read and write.
CREATE DATABASE IF NOT EXISTS melnenix CHARACTER SET utf8mb4;
USE melnenix;

CREATE TABLE IF NOT EXISTS operatori (
  IDOpe INT AUTO_INCREMENT PRIMARY KEY,
  username VARCHAR(50),
  password VARCHAR(50),
  tipo VARCHAR(2),
  codage INT NULL,
  nome VARCHAR(50),
  cognome VARCHAR(50),
  Titolare VARCHAR(100),
  Scadenza DATE NOT NULL,
  Versione VARCHAR(20)
);
CREATE TABLE IF NOT EXISTS configurazione (
  id INT AUTO_INCREMENT PRIMARY KEY,
  PathOrdini VARCHAR(255) NOT NULL DEFAULT '',
  AnnoRif VARCHAR(4) NULL,
  PercIva DOUBLE NULL,
  PercRit DOUBLE NULL,
  PercSuRit INT NULL,
  PercEna DOUBLE NULL,
  MaxEnasarco DOUBLE NULL
);
CREATE TABLE IF NOT EXISTS log (
  id INT AUTO_INCREMENT PRIMARY KEY,
  IDOpe INT,
  Username VARCHAR(50),
  Operazione VARCHAR(100),
  data DATETIME DEFAULT CURRENT_TIMESTAMP
);
CREATE TABLE IF NOT EXISTS clienti (
  codcli INT AUTO_INCREMENT PRIMARY KEY,
  RagSoc VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS mandanti (
  codman INT AUTO_INCREMENT PRIMARY KEY,
  RagSoc VARCHAR(100),
  decimali INT DEFAULT 2,
  email VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS mand_cli (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT,
  codcli INT,
  CodAge INT,
  clipercaz DOUBLE DEFAULT 0,
  clipercag DOUBLE DEFAULT 0,
  clipercag1 DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS agenti (
  codage INT AUTO_INCREMENT PRIMARY KEY,
  RagSoc VARCHAR(100),
  email VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS tabpagamenti (
  codpag INT,
  despag VARCHAR(50),
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  numrat INT,
  int_rata INT,
  rata_1 INT,
  paregg TINYINT(1),
  mes_es INT,
  fine_m CHAR(1),
  ivapri CHAR(1),
  ggiva INT,
  scontocassa DOUBLE NULL
);
CREATE TABLE IF NOT EXISTS tabspedi (
  idsped INT AUTO_INCREMENT PRIMARY KEY,
  dessped VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS tabzone (
  codzon INT AUTO_INCREMENT PRIMARY KEY,
  deszon VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS listino (
  idmag INT AUTO_INCREMENT PRIMARY KEY,
  codicearticolo VARCHAR(50),
  descrizione VARCHAR(255),
  listinoass DOUBLE DEFAULT 0,
  listinoriv DOUBLE DEFAULT 0,
  listinocli DOUBLE DEFAULT 0,
  listinopub DOUBLE DEFAULT 0,
  unitadimisura VARCHAR(10),
  moltiplicatore DOUBLE DEFAULT 1,
  confezione DOUBLE DEFAULT 1,
  perciva DOUBLE DEFAULT 22,
  quantita DOUBLE DEFAULT 0,
  idman INT,
  Famiglia VARCHAR(50),
  datalistino2 INT DEFAULT 0,
  Soglia DOUBLE DEFAULT 0,
  IDpos DOUBLE DEFAULT 0,
  IDcat DOUBLE DEFAULT 0,
  ScontoArticolo1 DOUBLE DEFAULT 0,
  ScontoArticolo2 DOUBLE DEFAULT 0,
  ScontoArticolo3 DOUBLE DEFAULT 0,
  ScontoArticolo4 DOUBLE DEFAULT 0,
  ScontoArticolo5 DOUBLE DEFAULT 0,
  Var1 VARCHAR(50), Var2 VARCHAR(50), Var3 VARCHAR(50), Var4 VARCHAR(50),
  `Singola unita misura` VARCHAR(10), `Codice Barre` VARCHAR(50), IDFam INT, Costo DOUBLE, IDprov INT, IDNote INT,
  Pezzatura DOUBLE, `Pezzatura unica` TINYINT(1), AccettaSconto TINYINT(1), IDMis INT, IDPez INT, NoteArticolo TEXT,
  IDColoriture INT, `Prezzo banco` DOUBLE, `Prezzo installatore` DOUBLE, `Coloritura unica` TINYINT(1),
  `Tipo confezione` VARCHAR(50), IDschel INT, `Blocca sconto` TINYINT(1), IDLin INT, Bloccastampa TINYINT(1),
  SubDescrizione VARCHAR(255), Imposta DOUBLE, DataListino1 INT DEFAULT 0
);
CREATE TABLE IF NOT EXISTS categoriaclienti (
  idcat INT AUTO_INCREMENT PRIMARY KEY,
  categoria VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS canalidistributivi (
  idcan INT AUTO_INCREMENT PRIMARY KEY,
  canale VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS tablinea (
  codlinea INT AUTO_INCREMENT PRIMARY KEY,
  deslinea VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS unitamisura (
  idmis INT AUTO_INCREMENT PRIMARY KEY,
  descrizione VARCHAR(50),
  abbreviazione VARCHAR(10)
);
CREATE TABLE IF NOT EXISTS tabbanche (
  codban INT AUTO_INCREMENT PRIMARY KEY,
  desban VARCHAR(100),
  indban VARCHAR(100),
  capban VARCHAR(10),
  locban VARCHAR(50),
  provban VARCHAR(5),
  abiban VARCHAR(10),
  cabban VARCHAR(10),
  agenzia VARCHAR(50)
);
-- Documents and invoices (p09): commission/sales invoices (fattprov) and delivery notes (ddt) of frmFatture with
-- their lines; the documents of frmFattureM (fatture, dettfatture). partite and fattprovpag as the accounting part defines them.
CREATE TABLE IF NOT EXISTS fattprov (
  IDFat INT AUTO_INCREMENT PRIMARY KEY,
  numfat INT,
  datacom VARCHAR(10),
  datafat DATE NULL,
  tipodoc CHAR(2) NULL,
  causale VARCHAR(10),
  codman INT NULL,
  codcli INT NULL,
  codage INT NULL,
  TotImp DECIMAL(12,2) DEFAULT 0,
  TotIva DECIMAL(12,2) DEFAULT 0,
  TotIvato DECIMAL(12,2) DEFAULT 0,
  TotEna DECIMAL(12,2) DEFAULT 0,
  TotRit DECIMAL(12,2) DEFAULT 0,
  TotFat DECIMAL(12,2) DEFAULT 0,
  Notes TEXT,
  MaxEna TINYINT(1) DEFAULT 0,
  PercIva DECIMAL(5,2) DEFAULT 0,
  PercRit DECIMAL(5,2) DEFAULT 0,
  PercEna DECIMAL(5,2) DEFAULT 0,
  PercSuRit INT DEFAULT 0,
  Dove VARCHAR(50) NULL,
  IDBan INT DEFAULT 0,
  IDPag INT DEFAULT 0,
  banca CHAR(1) NULL
);
CREATE TABLE IF NOT EXISTS dettfattprov (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  idfat INT,
  codart VARCHAR(50),
  Descrizione VARCHAR(255),
  qnt DOUBLE DEFAULT 0,
  prezzo DOUBLE DEFAULT 0,
  importo DECIMAL(12,2) DEFAULT 0,
  Iva DECIMAL(12,2) DEFAULT 0,
  PercIva DOUBLE DEFAULT 0,
  Enasarco DECIMAL(12,2) DEFAULT 0,
  Ritenuta DECIMAL(12,2) DEFAULT 0
);
CREATE TABLE IF NOT EXISTS ddt (
  IDFat INT AUTO_INCREMENT PRIMARY KEY,
  numfat INT,
  datacom VARCHAR(10),
  datafat DATE NULL,
  tipodoc CHAR(2) NULL,
  causale VARCHAR(10),
  codman INT NULL,
  codcli INT NULL,
  codage INT NULL,
  TotImp DECIMAL(12,2) DEFAULT 0,
  TotIva DECIMAL(12,2) DEFAULT 0,
  TotEna DECIMAL(12,2) DEFAULT 0,
  TotRit DECIMAL(12,2) DEFAULT 0,
  TotFat DECIMAL(12,2) DEFAULT 0,
  Notes TEXT,
  MaxEna TINYINT(1) DEFAULT 0,
  PercIva DECIMAL(5,2) DEFAULT 0,
  PercRit DECIMAL(5,2) DEFAULT 0,
  PercEna DECIMAL(5,2) DEFAULT 0,
  PercSuRit INT DEFAULT 0,
  Dove VARCHAR(50) NULL,
  IDBan INT DEFAULT 0,
  idpag INT DEFAULT 0,
  ragsoc VARCHAR(100),
  indiri VARCHAR(100),
  cap VARCHAR(5),
  citta VARCHAR(100),
  prov VARCHAR(2)
);
CREATE TABLE IF NOT EXISTS dettddt (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  idfat INT,
  codart VARCHAR(50),
  Descrizione VARCHAR(255),
  qnt DOUBLE DEFAULT 0,
  prezzo DOUBLE DEFAULT 0,
  importo DECIMAL(12,2) DEFAULT 0,
  Iva DECIMAL(12,2) DEFAULT 0,
  PercIva DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS fatture (
  idfat INT AUTO_INCREMENT PRIMARY KEY,
  F_TipoDoc VARCHAR(10),
  F_NumFat VARCHAR(20),
  F_DataFat DATE,
  F_CodMan INT,
  F_CodCli INT,
  F_CodAge INT,
  F_CodPag INT,
  f_iddvet INT NULL,
  F_IDDest INT DEFAULT 0,
  F_IDVet INT DEFAULT 0,
  F_NoteFat TEXT,
  F_totalemerce DECIMAL(12,2) NULL,
  F_Imponibile DOUBLE DEFAULT 0,
  F_iva DECIMAL(12,2) DEFAULT 0,
  F_Totalefat DECIMAL(12,2) DEFAULT 0,
  F_SpeseTrasporto DECIMAL(12,2) DEFAULT 0,
  F_PercIvaST DOUBLE DEFAULT 0,
  F_Spese DECIMAL(12,2) DEFAULT 0,
  F_PercIvaSpese DOUBLE DEFAULT 0,
  F_ScontoCassa DECIMAL(12,2) DEFAULT 0
);
CREATE TABLE IF NOT EXISTS dettfatture (
  df_idriga INT AUTO_INCREMENT PRIMARY KEY,
  idfat INT,
  DF_CodArt VARCHAR(50),
  DF_Descrizione VARCHAR(255),
  DF_CodMan INT,
  df_um VARCHAR(10),
  df_Conf DOUBLE DEFAULT 0,
  df_Qnt DOUBLE DEFAULT 0,
  df_Nr DOUBLE DEFAULT 0,
  df_dettaglio VARCHAR(100),
  df_PercIva DOUBLE DEFAULT 0,
  df_PrzListino DOUBLE DEFAULT 0,
  df_scontistica VARCHAR(50),
  DF_PrzNetto DOUBLE DEFAULT 0,
  DF_Totale DOUBLE DEFAULT 0,
  df_PercAz DOUBLE DEFAULT 0,
  df_PercAg DOUBLE DEFAULT 0,
  df_PercAg1 DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS partite (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  numfat VARCHAR(15) DEFAULT '',
  codman INT,
  codcli INT,
  codage INT,
  codpag INT DEFAULT 0,
  tipodoc VARCHAR(2),
  anno INT,
  datafat DATE NULL,
  datasca DATE NULL,
  attivo CHAR(1),
  descrizione VARCHAR(255) DEFAULT '',
  importo DECIMAL(12,2) NULL,
  spese DECIMAL(12,2) NOT NULL DEFAULT 0,
  acconti DECIMAL(12,2) NOT NULL DEFAULT 0,
  pagato CHAR(1) NOT NULL DEFAULT 'N',
  notep TEXT,
  impprovaz DECIMAL(12,2) DEFAULT 0,
  impprovag DECIMAL(12,2) DEFAULT 0,
  impprovsu DECIMAL(12,2) DEFAULT 0,
  numinc VARCHAR(20) NULL,
  datainc VARCHAR(20) NULL
);
