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
  clipercag1 DOUBLE DEFAULT 0,
  listin INT DEFAULT 1,
  pagam INT,
  Sc_1_01 DOUBLE DEFAULT 0,
  Sc_1_02 DOUBLE DEFAULT 0,
  Sc_1_03 DOUBLE DEFAULT 0,
  Sc_1_04 DOUBLE DEFAULT 0,
  Sc_1_05 DOUBLE DEFAULT 0,
  Sc_2_01 DOUBLE DEFAULT 0,
  Sc_2_02 DOUBLE DEFAULT 0,
  Sc_2_03 DOUBLE DEFAULT 0,
  Sc_2_04 DOUBLE DEFAULT 0,
  Sc_2_05 DOUBLE DEFAULT 0,
  Sc_3_01 DOUBLE DEFAULT 0,
  Sc_3_02 DOUBLE DEFAULT 0,
  Sc_3_03 DOUBLE DEFAULT 0,
  Sc_3_04 DOUBLE DEFAULT 0,
  Sc_3_05 DOUBLE DEFAULT 0,
  Sc_4_01 DOUBLE DEFAULT 0,
  Sc_4_02 DOUBLE DEFAULT 0,
  Sc_4_03 DOUBLE DEFAULT 0,
  Sc_4_04 DOUBLE DEFAULT 0,
  Sc_4_05 DOUBLE DEFAULT 0,
  ditcod VARCHAR(50),
  codban VARCHAR(50)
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
  imposta DOUBLE NULL,
  soglia DOUBLE NULL,
  idpos DOUBLE NULL,
  idcat DOUBLE NULL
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

-- Part commission statements (velinatura): invoices and their commission lines as far as the statements read them,
-- the statement per invoice (fattprovpag) and its month-by-month split (fattprovpag1).
CREATE TABLE IF NOT EXISTS fatture (
  idfat INT AUTO_INCREMENT PRIMARY KEY,
  F_TipoDoc VARCHAR(10),
  F_NumFat VARCHAR(20),
  F_DataFat DATE,
  F_CodMan INT,
  F_CodCli INT,
  F_CodAge INT,
  F_CodPag INT,
  F_Imponibile DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS dettfatture (
  df_idriga INT AUTO_INCREMENT PRIMARY KEY,
  idfat INT,
  DF_Totale DOUBLE DEFAULT 0,
  df_PercAz DOUBLE DEFAULT 0,
  df_PercAg DOUBLE DEFAULT 0,
  df_PercAg1 DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS fattprovpag (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  tipo VARCHAR(10),
  numfat VARCHAR(20),
  datafat DATE,
  codman INT,
  codcli INT,
  codage INT,
  idpagam INT,
  totimp DOUBLE,
  mediaaz DOUBLE, mediaag DOUBLE, mediaag1 DOUBLE,
  impaz DOUBLE, impag DOUBLE, impag1 DOUBLE,
  impazl DOUBLE NULL, impagl DOUBLE NULL, impag1l DOUBLE NULL,
  computata CHAR(1) NULL,
  competenza VARCHAR(4) NULL,
  competenza2 VARCHAR(4) NULL,
  ultimopag DATE NULL
);
CREATE TABLE IF NOT EXISTS fattprovpag1 (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  tipo VARCHAR(10),
  numfat VARCHAR(20),
  datafat DATE,
  codman INT,
  codcli INT,
  codage INT,
  idpagam INT,
  totimpdoc DOUBLE,
  provvaz DOUBLE, provvag DOUBLE, provvag1 DOUBLE, provvaz2 DOUBLE,
  impaz DOUBLE, impag DOUBLE, impag1 DOUBLE, impaz2 DOUBLE,
  maturatoAz DOUBLE NULL, maturatoAg DOUBLE NULL, maturatoAg1 DOUBLE NULL,
  `01Az` DOUBLE NULL, `02Az` DOUBLE NULL, `03Az` DOUBLE NULL, `04Az` DOUBLE NULL, `05Az` DOUBLE NULL, `06Az` DOUBLE NULL, `07Az` DOUBLE NULL, `08Az` DOUBLE NULL, `09Az` DOUBLE NULL, `10Az` DOUBLE NULL, `11Az` DOUBLE NULL, `12Az` DOUBLE NULL,
  `01Ag` DOUBLE NULL, `02Ag` DOUBLE NULL, `03Ag` DOUBLE NULL, `04Ag` DOUBLE NULL, `05Ag` DOUBLE NULL, `06Ag` DOUBLE NULL, `07Ag` DOUBLE NULL, `08Ag` DOUBLE NULL, `09Ag` DOUBLE NULL, `10Ag` DOUBLE NULL, `11Ag` DOUBLE NULL, `12Ag` DOUBLE NULL,
  `01Ag1` DOUBLE NULL, `02Ag1` DOUBLE NULL, `03Ag1` DOUBLE NULL, `04Ag1` DOUBLE NULL, `05Ag1` DOUBLE NULL, `06Ag1` DOUBLE NULL, `07Ag1` DOUBLE NULL, `08Ag1` DOUBLE NULL, `09Ag1` DOUBLE NULL, `10Ag1` DOUBLE NULL, `11Ag1` DOUBLE NULL, `12Ag1` DOUBLE NULL,
  `01Az2` DOUBLE NULL, `02Az2` DOUBLE NULL, `03Az2` DOUBLE NULL, `04Az2` DOUBLE NULL, `05Az2` DOUBLE NULL, `06Az2` DOUBLE NULL, `07Az2` DOUBLE NULL, `08Az2` DOUBLE NULL, `09Az2` DOUBLE NULL, `10Az2` DOUBLE NULL, `11Az2` DOUBLE NULL, `12Az2` DOUBLE NULL,
  computata CHAR(1) NULL,
  competenza VARCHAR(4) NULL,
  competenza2 VARCHAR(4) NULL
);
-- Table forms of the main menu (FrmAgenti ... frmPrezzi).
CREATE TABLE IF NOT EXISTS famiglie (
  idfam INT AUTO_INCREMENT PRIMARY KEY,
  idman INT,
  idcli INT DEFAULT 0,
  Descrizione VARCHAR(100),
  sconto1 DOUBLE DEFAULT 0,
  sconto2 DOUBLE DEFAULT 0,
  sconto3 DOUBLE DEFAULT 0,
  sconto4 DOUBLE DEFAULT 0,
  sconto5 DOUBLE DEFAULT 0,
  provvaz DOUBLE DEFAULT 0,
  provvag DOUBLE DEFAULT 0,
  provvag1 DOUBLE DEFAULT 0
);
-- Reports read the first five columns by position: name, description, then three joined as the issuer line.
CREATE TABLE IF NOT EXISTS agenzia (
  ragsoc VARCHAR(100),
  descri VARCHAR(255),
  partiva VARCHAR(20),
  codfis VARCHAR(20),
  numrea VARCHAR(20),
  indiri VARCHAR(100),
  codcap VARCHAR(10),
  ccitta VARCHAR(50),
  provin VARCHAR(5),
  telefo VARCHAR(30),
  numfax VARCHAR(30),
  cellul VARCHAR(30),
  idagenzia INT AUTO_INCREMENT PRIMARY KEY
);
CREATE TABLE IF NOT EXISTS assegni (
  idass INT AUTO_INCREMENT PRIMARY KEY,
  numincasso INT,
  numass VARCHAR(50),
  banca VARCHAR(100),
  importo DOUBLE DEFAULT 0,
  dataassegno DATE NULL
);
CREATE TABLE IF NOT EXISTS destinazioni (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codcli INT,
  codman INT DEFAULT 0,
  nominativo VARCHAR(100),
  indiri VARCHAR(100),
  codcap VARCHAR(10),
  ccitta VARCHAR(50),
  provin VARCHAR(5),
  telefo VARCHAR(30)
);
-- idcli NULL: a net price for every client.
CREATE TABLE IF NOT EXISTS listinoprezzinetti (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  idman INT,
  idcli INT NULL,
  codart VARCHAR(50),
  descrizione VARCHAR(255),
  unitamisura VARCHAR(10),
  confezione DOUBLE DEFAULT 1,
  quantita DOUBLE DEFAULT 0,
  prezzo DOUBLE DEFAULT 0,
  perciva DOUBLE DEFAULT 22,
  percaz DOUBLE NULL,
  sc1 DOUBLE DEFAULT 0,
  sc2 DOUBLE DEFAULT 0,
  sc3 DOUBLE DEFAULT 0,
  sc4 DOUBLE DEFAULT 0,
  sc5 DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS pezzature (
  idpez INT AUTO_INCREMENT PRIMARY KEY,
  idman INT,
  codicearticolo VARCHAR(50),
  numlis INT DEFAULT 1,
  qnt DOUBLE DEFAULT 0,
  prezzo DOUBLE DEFAULT 0,
  sc1 DOUBLE DEFAULT 0,
  sc2 DOUBLE DEFAULT 0,
  sc3 DOUBLE DEFAULT 0,
  sc4 DOUBLE DEFAULT 0,
  sc5 DOUBLE DEFAULT 0
);
-- p07 (orders): order headers and lines, promotions, instalments written by order fulfilment, quotes read by frmLista.
CREATE TABLE IF NOT EXISTS ordini (
  idordine INT AUTO_INCREMENT PRIMARY KEY,
  numOrd INT,
  codman INT,
  codcli INT,
  codage INT,
  codpag INT,
  DataOrd DATE,
  DataEva DATE,
  imponibile DOUBLE DEFAULT 0,
  iva DOUBLE DEFAULT 0,
  totaleord DOUBLE DEFAULT 0,
  noteord TEXT,
  imponibiles DOUBLE DEFAULT 0,
  scontocassa DOUBLE DEFAULT 0,
  ivas DOUBLE DEFAULT 0,
  SpeseTrasporto DOUBLE DEFAULT 0,
  PercIvaST DOUBLE DEFAULT 0,
  tiposcontocassa TINYINT DEFAULT 0,
  iddest INT DEFAULT 0,
  idvet INT DEFAULT 0,
  iddvet INT DEFAULT 0,
  rifcli VARCHAR(100),
  evaso TINYINT DEFAULT 0,
  codban VARCHAR(20),
  web TINYINT DEFAULT 0
) ENGINE=InnoDB;
CREATE TABLE IF NOT EXISTS dettordini (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  IDOrdine INT,
  NumOrd INT,
  codman INT,
  codcli INT,
  codart VARCHAR(50),
  Descrizione VARCHAR(255),
  um VARCHAR(10),
  Conf DOUBLE DEFAULT 1,
  Qnt DOUBLE DEFAULT 0,
  Nr DOUBLE DEFAULT 0,
  moltiplicatore DOUBLE DEFAULT 1,
  dettaglio VARCHAR(255),
  PrzListino DOUBLE DEFAULT 0,
  PercIva DOUBLE DEFAULT 0,
  PrzNetto DOUBLE DEFAULT 0,
  scontistica VARCHAR(50),
  totale DOUBLE DEFAULT 0,
  PercAz DOUBLE DEFAULT 0,
  PercAg DOUBLE DEFAULT 0,
  PercAg1 DOUBLE DEFAULT 0,
  famiglia VARCHAR(50),
  imposta DOUBLE DEFAULT 0,
  fatturato DOUBLE DEFAULT 0,
  ImpFatturato DOUBLE DEFAULT 0
) ENGINE=InnoDB;
CREATE TABLE IF NOT EXISTS promozioni (
  idpromo INT AUTO_INCREMENT PRIMARY KEY,
  codman INT,
  codcli INT,
  codart VARCHAR(50),
  Attiva TINYINT DEFAULT 1,
  datasellin1 DATE,
  datasellin2 DATE,
  importo DOUBLE DEFAULT 0,
  scontistica VARCHAR(50),
  scontoextra VARCHAR(50) DEFAULT '',
  titolopromo VARCHAR(100),
  noteriga VARCHAR(255)
);
CREATE TABLE IF NOT EXISTS partite (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  NumFat VARCHAR(20),
  CodMan INT,
  codage INT,
  codcli INT,
  codpag INT,
  tipodoc VARCHAR(3),
  anno INT,
  datafat DATE,
  datasca DATE,
  descrizione VARCHAR(100),
  importo DOUBLE DEFAULT 0,
  attivo CHAR(1),
  pagato CHAR(1)
);
CREATE TABLE IF NOT EXISTS preventivi (
  idordine INT AUTO_INCREMENT PRIMARY KEY,
  numord INT,
  codman INT,
  codcli INT,
  dataord DATE,
  dataeva DATE,
  imponibile DOUBLE DEFAULT 0,
  noteord TEXT,
  evaso TINYINT DEFAULT 0
);
