-- The register's database. The program creates its database file from this script when the file is missing.
-- Tab1's column order is fixed: the grids address SELECT * columns by index (0 to 22).
CREATE TABLE Tab1 (
  Name TEXT, Phone TEXT, asd1 TEXT, asd2 TEXT, asd3 TEXT, asd4 TEXT, asd5 TEXT, asd6 TEXT,
  asd7 TEXT, asd8 TEXT, asd9 TEXT, asd10 TEXT, asd11 TEXT, asd12 TEXT, asd13 TEXT, asd14 TEXT,
  asd15 TEXT, asd16 TEXT, asd17 INTEGER, HijriYear INTEGER, HijriID INTEGER, ID INTEGER PRIMARY KEY,
  asd18 TEXT
);
-- The settings row: e prints labels, g sends SMS notices, h shows the ID-card field; m, p and n are the SMS user, password and sender.
CREATE TABLE Tab2 (id INTEGER PRIMARY KEY, e BOOLEAN, g BOOLEAN, h BOOLEAN, m TEXT, p TEXT, n TEXT);
INSERT INTO Tab2 VALUES (1, 0, 0, 0, '', '', '');
-- The users; fpass holds the password as en(password, "mykey") gives it.
CREATE TABLE fusers (
  tid INTEGER PRIMARY KEY, fuser TEXT, fpass TEXT,
  isadmin BOOLEAN DEFAULT 0, can_useapp BOOLEAN DEFAULT 0, can_add BOOLEAN DEFAULT 0, can_add2 BOOLEAN DEFAULT 0,
  can_edit BOOLEAN DEFAULT 0, can_del BOOLEAN DEFAULT 0, can_updateps BOOLEAN DEFAULT 0, asd BOOLEAN DEFAULT 0,
  asd3 BOOLEAN DEFAULT 0, asd4 BOOLEAN DEFAULT 0, can_print BOOLEAN DEFAULT 0, can_print1 BOOLEAN DEFAULT 0,
  asd5 BOOLEAN DEFAULT 0, can_bukup BOOLEAN DEFAULT 0, can_add3 BOOLEAN DEFAULT 0, can_pic BOOLEAN DEFAULT 0,
  can_save BOOLEAN DEFAULT 0, can_watch BOOLEAN DEFAULT 0, can_number1 BOOLEAN DEFAULT 0, can_barcode BOOLEAN DEFAULT 0,
  can_number2 BOOLEAN DEFAULT 0, can_bukup2 BOOLEAN DEFAULT 0, serchid BOOLEAN DEFAULT 0
);
-- The administrator: user admin, password admin.
INSERT INTO fusers (tid, fuser, fpass, isadmin, can_useapp) VALUES (1, 'admin', '4R/IxnMywfvYTZy5NWbA7kz9hqnyP5LRNc9HEQrHW1k=', 1, 1);
