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
  PathOrdini VARCHAR(255) NOT NULL DEFAULT ''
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
  indiri VARCHAR(100),
  codcap VARCHAR(10),
  ccitta VARCHAR(50),
  provin VARCHAR(5)
);
CREATE TABLE IF NOT EXISTS mand_cli (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT,
  codcli INT,
  CodAge INT,
  clipercaz DOUBLE DEFAULT 0,
  clipercag DOUBLE DEFAULT 0,
  clipercag1 DOUBLE DEFAULT 0,
  pagam INT,
  ditcod VARCHAR(20)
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
  datalistino2 INT DEFAULT 0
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
-- Accounting (p10): ledger (partite), collections with their payment lines and allocated items, cheques,
-- attachments, and the commission split of a document (fattprovpag). assegni and allegati as i3g and p05 define them.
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
-- incassi is read by position (frmIncassi CaricalistaIncassi): keep the column order.
CREATE TABLE IF NOT EXISTS incassi (
  numinc INT,
  annoinc INT,
  codman INT,
  codcli INT,
  codage INT,
  datainc DATE,
  totinc DECIMAL(12,2) NOT NULL DEFAULT 0,
  totrim DECIMAL(12,2) NULL,
  numrim INT NULL,
  datarim DATE NULL,
  idriga INT AUTO_INCREMENT PRIMARY KEY
);
CREATE TABLE IF NOT EXISTS dettincassia (
  idrigainca INT AUTO_INCREMENT PRIMARY KEY,
  numinc INT,
  annoinc INT,
  tipomo CHAR(1),
  numas VARCHAR(255),
  valor DECIMAL(12,2) DEFAULT 0,
  numass VARCHAR(50),
  dataassegno DATE NULL,
  pathfile VARCHAR(500)
);
CREATE TABLE IF NOT EXISTS dettincassip (
  idrigaincp INT AUTO_INCREMENT PRIMARY KEY,
  numinc INT,
  annoinc INT,
  tipdo VARCHAR(2),
  numfa VARCHAR(15),
  datfa DATE NULL,
  valfa DECIMAL(12,2) DEFAULT 0,
  sa CHAR(1),
  saldo DECIMAL(12,2) DEFAULT 0,
  idrigapartita INT
);
CREATE TABLE IF NOT EXISTS assegni (
  idass INT AUTO_INCREMENT PRIMARY KEY,
  numincasso INT,
  numass VARCHAR(50),
  banca VARCHAR(100),
  importo DECIMAL(12,2) DEFAULT 0,
  dataassegno DATE NULL
);
CREATE TABLE IF NOT EXISTS allegati (
  id INT AUTO_INCREMENT PRIMARY KEY,
  data DATE,
  allegato VARCHAR(255),
  path VARCHAR(255),
  idincasso INT
);
CREATE TABLE IF NOT EXISTS fattprovpag (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  tipo VARCHAR(2),
  numfat VARCHAR(15),
  codman INT,
  datafat DATE NULL,
  codage INT,
  codcli INT,
  idpagam INT,
  totimp DECIMAL(12,2) DEFAULT 0,
  mediaAz DECIMAL(7,2) DEFAULT 0,
  mediaAg DECIMAL(7,2) DEFAULT 0,
  mediaAg1 DECIMAL(7,2) DEFAULT 0,
  impAz DECIMAL(12,2) DEFAULT 0,
  impAg DECIMAL(12,2) DEFAULT 0,
  impAg1 DECIMAL(12,2) DEFAULT 0,
  ultimopag DATE NULL,
  impazL DECIMAL(12,2) DEFAULT 0,
  impagL DECIMAL(12,2) DEFAULT 0,
  impag1L DECIMAL(12,2) DEFAULT 0
);
