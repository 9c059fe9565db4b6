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
  decimali INT DEFAULT 2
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
-- Prima nota and its look-up lists (Tabelle › Proprietà / Voci bilancio / Fornitori), bilancio, consuntivo (i3f)
CREATE TABLE IF NOT EXISTS tabproprieta (
  idpro INT AUTO_INCREMENT PRIMARY KEY,
  descrizione VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS tabvocibilancio (
  idvb INT AUTO_INCREMENT PRIMARY KEY,
  descrizione VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS tabfornitori (
  idforn INT AUTO_INCREMENT PRIMARY KEY,
  descrizione VARCHAR(100)
);
CREATE TABLE IF NOT EXISTS primanota (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  data DATE,
  descrizione VARCHAR(200),
  idvb INT DEFAULT 0,
  idforn INT DEFAULT 0,
  idpro INT DEFAULT 0,
  entrate DOUBLE DEFAULT 0,
  uscite DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS ordini (
  idordine INT AUTO_INCREMENT PRIMARY KEY,
  numord INT,
  codman INT,
  codcli INT,
  codage INT,
  DataOrd DATE,
  DataEva DATE,
  imponibile DOUBLE DEFAULT 0,
  totaleord DOUBLE DEFAULT 0,
  noteord TEXT
);
