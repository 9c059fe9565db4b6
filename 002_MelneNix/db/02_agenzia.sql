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
-- id: the program inserts, reads LAST_INSERT_ID and sets codcli = id; here id always equals codcli.
CREATE TABLE IF NOT EXISTS clienti (
  codcli INT AUTO_INCREMENT PRIMARY KEY,
  RagSoc VARCHAR(100),
  id INT AS (codcli),
  Indiri VARCHAR(100), nazione VARCHAR(2), provin VARCHAR(2), codcap VARCHAR(5), ccitta VARCHAR(100),
  telef1 VARCHAR(30), telef2 VARCHAR(30), cel_lu VARCHAR(30), email VARCHAR(250), CodFis VARCHAR(16), ParIva VARCHAR(11),
  emailpec VARCHAR(250), iban VARCHAR(27), Interl VARCHAR(50), Interl2 VARCHAR(250), sito VARCHAR(250), cci_aa VARCHAR(20),
  Conseg VARCHAR(250), note VARCHAR(250), cu VARCHAR(7), username VARCHAR(8), password VARCHAR(6),
  CatCli INT, Canale INT, czona INT, maxfid DOUBLE DEFAULT 0, Informativa CHAR(1), Consenso CHAR(1),
  DataI DATE NULL, DataC DATE NULL, DataInizRap DATETIME NULL, DataFineRap DATE NULL, appid VARCHAR(50) NULL, cin INT NULL
);
-- id: frmMandanti opens and lists principals by id; here id always equals codman.
CREATE TABLE IF NOT EXISTS mandanti (
  codman INT AUTO_INCREMENT PRIMARY KEY,
  RagSoc VARCHAR(100),
  decimali INT DEFAULT 2,
  id INT AS (codman),
  indiri VARCHAR(100), codcap VARCHAR(10), ccitta VARCHAR(50), provin VARCHAR(5), nazione VARCHAR(2),
  telef1 VARCHAR(50), telef2 VARCHAR(50), numfax VARCHAR(50), email VARCHAR(250), emailpec VARCHAR(250), CodFis VARCHAR(27),
  ParIva VARCHAR(20), sedeoperativa VARCHAR(250), iban VARCHAR(27), Interl VARCHAR(250), Interlocutore2 VARCHAR(250),
  sito VARCHAR(250), CU VARCHAR(7), note VARCHAR(250), impminord DOUBLE DEFAULT 0, ggconsegna INT DEFAULT 0,
  DataInizRap DATE NULL, DataFineRap DATE NULL, TC VARCHAR(10), ultord VARCHAR(50)
);
CREATE TABLE IF NOT EXISTS mand_cli (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT,
  codcli INT,
  CodAge INT,
  clipercaz DOUBLE DEFAULT 0,
  clipercag DOUBLE DEFAULT 0,
  clipercag1 DOUBLE DEFAULT 0,
  pagam INT, listin INT, ditcod VARCHAR(50), maxfid DOUBLE DEFAULT 0, CodBan VARCHAR(20) NULL, ageban VARCHAR(100) NULL,
  abiban VARCHAR(10) NULL, cabban VARCHAR(10) NULL, Interl VARCHAR(250), idvett INT, notes VARCHAR(250), notef VARCHAR(250),
  tipos CHAR(1), tipop CHAR(1), moltiplicatore CHAR(1), portofranco CHAR(1),
  SC_1_01 DOUBLE DEFAULT 0, SC_1_02 DOUBLE DEFAULT 0, SC_1_03 DOUBLE DEFAULT 0, SC_1_04 DOUBLE DEFAULT 0, SC_1_05 DOUBLE DEFAULT 0,
  SC_2_01 DOUBLE DEFAULT 0, SC_2_02 DOUBLE DEFAULT 0, SC_2_03 DOUBLE DEFAULT 0, SC_2_04 DOUBLE DEFAULT 0, SC_2_05 DOUBLE DEFAULT 0,
  SC_3_01 DOUBLE DEFAULT 0, SC_3_02 DOUBLE DEFAULT 0, SC_3_03 DOUBLE DEFAULT 0, SC_3_04 DOUBLE DEFAULT 0, SC_3_05 DOUBLE DEFAULT 0,
  SC_4_01 DOUBLE DEFAULT 0, SC_4_02 DOUBLE DEFAULT 0, SC_4_03 DOUBLE DEFAULT 0, SC_4_04 DOUBLE DEFAULT 0, SC_4_05 DOUBLE DEFAULT 0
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

-- Part commission statements (velinatura): invoices and their commission lines as far as the statements read them,
-- the statement per invoice (fattprovpag) and its month-by-month split (fattprovpag1).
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

-- Part budget (p12): budgets by agent/customer/principal, client budgets, monthly budgets, promotions.
CREATE TABLE IF NOT EXISTS target (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT NULL,
  codcli INT NULL,
  codage INT NULL,
  data DATE NULL,
  tar1 DECIMAL(15,2) DEFAULT 0,
  tar2 DECIMAL(15,2) DEFAULT 0,
  tar3 DECIMAL(15,2) DEFAULT 0,
  tar4 DECIMAL(15,2) DEFAULT 0,
  tar5 DECIMAL(15,2) DEFAULT 0,
  tar6 DECIMAL(15,2) DEFAULT 0,
  Perctar1 DECIMAL(7,2) DEFAULT 0,
  Perctar2 DECIMAL(7,2) DEFAULT 0,
  Perctar3 DECIMAL(7,2) DEFAULT 0,
  Perctar4 DECIMAL(7,2) DEFAULT 0,
  Perctar5 DECIMAL(7,2) DEFAULT 0,
  Perctar6 DECIMAL(7,2) DEFAULT 0,
  tar1f DECIMAL(15,2) DEFAULT 0,
  tar2f DECIMAL(15,2) DEFAULT 0,
  tar3f DECIMAL(15,2) DEFAULT 0,
  tar4f DECIMAL(15,2) DEFAULT 0,
  tar5f DECIMAL(15,2) DEFAULT 0,
  tar6f DECIMAL(15,2) DEFAULT 0,
  Perctarf1 DECIMAL(7,2) DEFAULT 0,
  Perctarf2 DECIMAL(7,2) DEFAULT 0,
  Perctarf3 DECIMAL(7,2) DEFAULT 0,
  Perctarf4 DECIMAL(7,2) DEFAULT 0,
  Perctarf5 DECIMAL(7,2) DEFAULT 0,
  Perctarf6 DECIMAL(7,2) DEFAULT 0,
  competenza INT NULL
);
CREATE TABLE IF NOT EXISTS targets (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT NULL,
  codcli INT NULL,
  data DATE NULL,
  periodo INT NULL,
  Imp01O DECIMAL(15,2) DEFAULT 0,
  Imp02O DECIMAL(15,2) DEFAULT 0,
  Imp03O DECIMAL(15,2) DEFAULT 0,
  Imp04O DECIMAL(15,2) DEFAULT 0,
  OTot DECIMAL(15,2) DEFAULT 0,
  Perc01O DECIMAL(7,2) DEFAULT 0,
  Perc02O DECIMAL(7,2) DEFAULT 0,
  Perc03O DECIMAL(7,2) DEFAULT 0,
  Perc04O DECIMAL(7,2) DEFAULT 0,
  Imp01F DECIMAL(15,2) DEFAULT 0,
  Imp02F DECIMAL(15,2) DEFAULT 0,
  Imp03F DECIMAL(15,2) DEFAULT 0,
  Imp04F DECIMAL(15,2) DEFAULT 0,
  FTot DECIMAL(15,2) DEFAULT 0,
  Perc01F DECIMAL(7,2) DEFAULT 0,
  Perc02F DECIMAL(7,2) DEFAULT 0,
  Perc03F DECIMAL(7,2) DEFAULT 0,
  Perc04F DECIMAL(7,2) DEFAULT 0
);
CREATE TABLE IF NOT EXISTS targetm (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  codman INT NULL,
  codcli INT NULL,
  codage INT NULL,
  data DATE NULL,
  competenza INT NULL,
  tar1 DECIMAL(15,2) DEFAULT 0,
  tar2 DECIMAL(15,2) DEFAULT 0,
  tar3 DECIMAL(15,2) DEFAULT 0,
  tar4 DECIMAL(15,2) DEFAULT 0,
  tar5 DECIMAL(15,2) DEFAULT 0,
  tar6 DECIMAL(15,2) DEFAULT 0,
  tar7 DECIMAL(15,2) DEFAULT 0,
  tar8 DECIMAL(15,2) DEFAULT 0,
  tar9 DECIMAL(15,2) DEFAULT 0,
  tar10 DECIMAL(15,2) DEFAULT 0,
  tar11 DECIMAL(15,2) DEFAULT 0,
  tar12 DECIMAL(15,2) DEFAULT 0,
  tottar DECIMAL(15,2) DEFAULT 0,
  Perctar1 DECIMAL(7,2) DEFAULT 0,
  Perctar2 DECIMAL(7,2) DEFAULT 0,
  Perctar3 DECIMAL(7,2) DEFAULT 0,
  Perctar4 DECIMAL(7,2) DEFAULT 0,
  Perctar5 DECIMAL(7,2) DEFAULT 0,
  Perctar6 DECIMAL(7,2) DEFAULT 0,
  Perctar7 DECIMAL(7,2) DEFAULT 0,
  Perctar8 DECIMAL(7,2) DEFAULT 0,
  Perctar9 DECIMAL(7,2) DEFAULT 0,
  Perctar10 DECIMAL(7,2) DEFAULT 0,
  Perctar11 DECIMAL(7,2) DEFAULT 0,
  Perctar12 DECIMAL(7,2) DEFAULT 0,
  tar1f DECIMAL(15,2) DEFAULT 0,
  tar2f DECIMAL(15,2) DEFAULT 0,
  tar3f DECIMAL(15,2) DEFAULT 0,
  tar4f DECIMAL(15,2) DEFAULT 0,
  tar5f DECIMAL(15,2) DEFAULT 0,
  tar6f DECIMAL(15,2) DEFAULT 0,
  tar7f DECIMAL(15,2) DEFAULT 0,
  tar8f DECIMAL(15,2) DEFAULT 0,
  tar9f DECIMAL(15,2) DEFAULT 0,
  tar10f DECIMAL(15,2) DEFAULT 0,
  tar11f DECIMAL(15,2) DEFAULT 0,
  tar12f DECIMAL(15,2) DEFAULT 0,
  tottarf DECIMAL(15,2) DEFAULT 0,
  Perctarf1 DECIMAL(7,2) DEFAULT 0,
  Perctarf2 DECIMAL(7,2) DEFAULT 0,
  Perctarf3 DECIMAL(7,2) DEFAULT 0,
  Perctarf4 DECIMAL(7,2) DEFAULT 0,
  Perctarf5 DECIMAL(7,2) DEFAULT 0,
  Perctarf6 DECIMAL(7,2) DEFAULT 0,
  Perctarf7 DECIMAL(7,2) DEFAULT 0,
  Perctarf8 DECIMAL(7,2) DEFAULT 0,
  Perctarf9 DECIMAL(7,2) DEFAULT 0,
  Perctarf10 DECIMAL(7,2) DEFAULT 0,
  Perctarf11 DECIMAL(7,2) DEFAULT 0,
  Perctarf12 DECIMAL(7,2) DEFAULT 0
);
CREATE TABLE IF NOT EXISTS promozioni (
  idpromo INT AUTO_INCREMENT PRIMARY KEY,
  numpromo INT,
  datapromo DATE NULL,
  codman INT,
  codcli INT,
  datasellin1 DATE NULL,
  datasellin2 DATE NULL,
  datasellout1 DATE NULL,
  datasellout2 DATE NULL,
  tipopromo VARCHAR(50) NULL,
  titolopromo VARCHAR(100) NULL,
  notepromo TEXT NULL,
  attiva TINYINT DEFAULT 1,
  codart VARCHAR(50) NULL,
  desart VARCHAR(255) NULL,
  importo DOUBLE NULL,
  scontistica VARCHAR(50) NULL,
  scontoextra VARCHAR(20) NULL,
  noteriga VARCHAR(255) NULL,
  qnt DOUBLE NULL
);
CREATE TABLE IF NOT EXISTS ordini (
  idordine INT AUTO_INCREMENT PRIMARY KEY,
  numOrd INT,
  DataOrd DATE,
  CodMan INT,
  CodCli INT,
  CodAge INT,
  Imponibile DOUBLE DEFAULT 0,
  DataEva DATE,
  totaleord DOUBLE DEFAULT 0,
  noteord TEXT,
  evaso TINYINT DEFAULT 0,
  codban VARCHAR(20)
);
-- Tables and utilities (p05): properties, balance items, suppliers, municipalities, attachments.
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
CREATE TABLE IF NOT EXISTS codici (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Comune VARCHAR(100),
  Provincia VARCHAR(5),
  Cap VARCHAR(10),
  COD_COMUNE VARCHAR(10)
);
CREATE TABLE IF NOT EXISTS allegati (
  id INT AUTO_INCREMENT PRIMARY KEY,
  data DATE,
  allegato VARCHAR(255),
  path VARCHAR(255),
  idincasso INT
);
CREATE TABLE IF NOT EXISTS dettordini (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  IDOrdine INT,
  NumOrd INT,
  CodArt VARCHAR(50),
  Descrizione VARCHAR(255),
  um VARCHAR(10),
  Qnt DOUBLE DEFAULT 0,
  PrzNetto DOUBLE DEFAULT 0,
  totale DOUBLE DEFAULT 0,
  codman INT,
  codcli INT
);
-- Part quotes (p08): quote headers and lines, a principal's transport costs, a client's special prices.
CREATE TABLE IF NOT EXISTS preventivi (
  idordine INT AUTO_INCREMENT PRIMARY KEY,
  codman INT,
  numOrd INT,
  dataord DATE NULL,
  dataeva DATE NULL,
  codcli INT NULL,
  codage INT NULL,
  codpag INT NULL,
  noteord TEXT NULL,
  imponibile DOUBLE NULL,
  iva DOUBLE NULL,
  totaleord DOUBLE NULL,
  imponibiles DOUBLE NULL,
  scontocassa DOUBLE NULL,
  ivas DOUBLE NULL,
  SpeseTrasporto DOUBLE NULL,
  PercIvaST DOUBLE NULL,
  tiposcontocassa TINYINT NULL,
  iddest INT NULL,
  idvet INT NULL,
  rifcli VARCHAR(100) NULL,
  iddvet INT NULL,
  idrein DOUBLE NULL,
  evaso TINYINT DEFAULT 0,
  annullato TINYINT DEFAULT 0,
  stato VARCHAR(20) NULL
);
CREATE TABLE IF NOT EXISTS dettpreventivi (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  IDOrdine INT,
  NumOrd INT NULL,
  codman INT NULL,
  codcli INT NULL,
  codart VARCHAR(50) NULL,
  Descrizione VARCHAR(255) NULL,
  um VARCHAR(10) NULL,
  Conf DOUBLE NULL,
  Qnt DOUBLE NULL,
  Nr DOUBLE NULL,
  moltiplicatore DOUBLE NULL,
  dettaglio VARCHAR(255) NULL,
  PrzListino DOUBLE NULL,
  PercIva DOUBLE NULL,
  PrzNetto DOUBLE NULL,
  scontistica VARCHAR(50) NULL,
  totale DOUBLE NULL,
  PercAz DOUBLE NULL,
  PercAg DOUBLE NULL,
  PercAg1 DOUBLE NULL
);
CREATE TABLE IF NOT EXISTS tabtrasporti (
  idtras INT AUTO_INCREMENT PRIMARY KEY,
  idman INT,
  vettore VARCHAR(100),
  tipo CHAR(1) DEFAULT 'I',
  importo DOUBLE DEFAULT 0,
  perciva DOUBLE DEFAULT 22,
  soglia DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS listinoparticolare (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  idman INT NULL,
  idcli INT NULL,
  codart VARCHAR(50) NULL,
  prezzo DOUBLE DEFAULT 0
);

-- Part master data (anagrafiche): tables the client card only probes for existence; taglie and coloriture of the
-- sizes and colours window.
CREATE TABLE IF NOT EXISTS girovisite (
  idriga INT AUTO_INCREMENT PRIMARY KEY,
  idcliente INT
);
CREATE TABLE IF NOT EXISTS taglie (
  idt INT AUTO_INCREMENT PRIMARY KEY,
  idart INT,
  destaglia VARCHAR(50),
  costoagg DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS coloriture (
  idc INT AUTO_INCREMENT PRIMARY KEY,
  idart INT,
  descolore VARCHAR(50),
  costoagg DOUBLE DEFAULT 0
);
CREATE TABLE IF NOT EXISTS tabellacolori (
  id INT AUTO_INCREMENT PRIMARY KEY,
  codicecolore VARCHAR(20),
  descrizionecolore VARCHAR(50)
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
-- i3f: prima nota (frmPrimaNota, FrmBilancio); its look-up lists are tabvocibilancio, tabfornitori, tabproprieta.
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
