-- Stand-in data for the vendor's side: the admin row of the one agency, its database user, and one operator.
-- The operator's subscription (Scadenza) has run out, so frmLogin's expiry check refuses it.
INSERT IGNORE INTO db_admin.Agenzie (codice, `Server`, `Database`, Username) VALUES (1001, '127.0.0.1', 'melnenix', 'agenzia');
CREATE USER IF NOT EXISTS 'agenzia'@'localhost' IDENTIFIED BY '<DB_PASSWORD>';
CREATE USER IF NOT EXISTS 'agenzia'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
GRANT ALL ON melnenix.* TO 'agenzia'@'localhost';
GRANT ALL ON melnenix.* TO 'agenzia'@'127.0.0.1';
INSERT IGNORE INTO melnenix.operatori (IDOpe, username, password, tipo, codage, nome, cognome, Titolare, Scadenza)
  VALUES (1, 'admin', 'admin', 'A', NULL, 'Mario', 'Rossi', 'Agenzia Rossi', '2024-12-31');
INSERT INTO melnenix.configurazione (id, PathOrdini) VALUES (1, 'ordini') ON DUPLICATE KEY UPDATE id = id;
