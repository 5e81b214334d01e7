-- CONFIG.mdb as SQLite: the mail settings the account statement e-mail reads.
-- EMAIL row ID 1, read by position: 1 sender address, 2 SMTP host, 3 port, 4 password.
-- The shipped row points at the local SMTP stand-in on this machine (127.0.0.1, port 2525).
CREATE TABLE EMAIL (
  ID INTEGER, Kimden TEXT, Sunucu TEXT, Port TEXT, Sifre TEXT
);
INSERT INTO EMAIL VALUES (1, 'muhasebe@localhost', '127.0.0.1', '2525', '');
