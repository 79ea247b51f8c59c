-- Chitarra database: schema and seed data for SQLite (sqlite3 Chitarra.db < Chitarra.sql).
-- Yes/No columns are BOOLEAN holding -1 (Yes) and 0 (No), as Jet keeps them; text compares
-- without regard to case, as in Jet.
BEGIN TRANSACTION;

CREATE TABLE Nota (ID INTEGER PRIMARY KEY AUTOINCREMENT, Nota TEXT COLLATE NOCASE);
CREATE TABLE Tono (ID INTEGER PRIMARY KEY AUTOINCREMENT, Tono TEXT COLLATE NOCASE);
CREATE TABLE Accordi (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, Nota TEXT COLLATE NOCASE, Tono TEXT COLLATE NOCASE, Capotasto TEXT COLLATE NOCASE,
  Ordine INTEGER, OrdineTono INTEGER, variante BOOLEAN NOT NULL DEFAULT 0, NomeFile TEXT COLLATE NOCASE,
  NomePDF TEXT COLLATE NOCASE, Controllo TEXT COLLATE NOCASE, ControlloNum TEXT COLLATE NOCASE, IdControllo INTEGER,
  IndiceCoppia INTEGER, barrestecca BOOLEAN NOT NULL DEFAULT 0, numbarra INTEGER, E1 INTEGER,
  E2 INTEGER, b1 INTEGER, b2 INTEGER, g1 INTEGER,
  g2 INTEGER, d1 INTEGER, d2 INTEGER, a1 INTEGER,
  a2 INTEGER, ee1 INTEGER, ee2 INTEGER, Web TEXT COLLATE NOCASE,
  "0MIC0" TEXT COLLATE NOCASE DEFAULT '', "0SI0" TEXT COLLATE NOCASE DEFAULT '', "0SOL0" TEXT COLLATE NOCASE DEFAULT '', "0RE0" TEXT COLLATE NOCASE DEFAULT '',
  "0LA0" TEXT COLLATE NOCASE DEFAULT '', "0MI0" TEXT COLLATE NOCASE DEFAULT '', "1MI1" TEXT COLLATE NOCASE DEFAULT '', "1MI2" TEXT COLLATE NOCASE DEFAULT '',
  "1MI3" TEXT COLLATE NOCASE DEFAULT '', "1MI4" TEXT COLLATE NOCASE DEFAULT '', "1MI5" TEXT COLLATE NOCASE DEFAULT '', "1MI6" TEXT COLLATE NOCASE DEFAULT '',
  "5SI1" TEXT COLLATE NOCASE DEFAULT '', "5SI2" TEXT COLLATE NOCASE DEFAULT '', "5SI3" TEXT COLLATE NOCASE DEFAULT '', "5SI4" TEXT COLLATE NOCASE DEFAULT '',
  "5SI5" TEXT COLLATE NOCASE DEFAULT '', "5SI6" TEXT COLLATE NOCASE DEFAULT '', "4SOL1" TEXT COLLATE NOCASE DEFAULT '', "4SOL2" TEXT COLLATE NOCASE DEFAULT '',
  "4SOL3" TEXT COLLATE NOCASE DEFAULT '', "4SOL4" TEXT COLLATE NOCASE DEFAULT '', "4SOL5" TEXT COLLATE NOCASE DEFAULT '', "4SOL6" TEXT COLLATE NOCASE DEFAULT '',
  "3RE1" TEXT COLLATE NOCASE DEFAULT '', "3RE2" TEXT COLLATE NOCASE DEFAULT '', "3RE3" TEXT COLLATE NOCASE DEFAULT '', "3RE4" TEXT COLLATE NOCASE DEFAULT '',
  "3RE5" TEXT COLLATE NOCASE DEFAULT '', "3RE6" TEXT COLLATE NOCASE DEFAULT '', "2LA1" TEXT COLLATE NOCASE DEFAULT '', "2LA2" TEXT COLLATE NOCASE DEFAULT '',
  "2LA3" TEXT COLLATE NOCASE DEFAULT '', "2LA4" TEXT COLLATE NOCASE DEFAULT '', "2LA5" TEXT COLLATE NOCASE DEFAULT '', "2LA6" TEXT COLLATE NOCASE DEFAULT '',
  "6MI1" TEXT COLLATE NOCASE DEFAULT '', "6MI2" TEXT COLLATE NOCASE DEFAULT '', "6MI3" TEXT COLLATE NOCASE DEFAULT '', "6MI4" TEXT COLLATE NOCASE DEFAULT '',
  "6MI5" TEXT COLLATE NOCASE DEFAULT '', "6MI6" TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE AccordiControllo (Id INTEGER PRIMARY KEY AUTOINCREMENT, Controllo TEXT COLLATE NOCASE, Capotasto INTEGER,
  MIC INTEGER, MIC2 INTEGER, SI INTEGER, SI2 INTEGER, SOL INTEGER, SOL2 INTEGER,
  RE INTEGER, RE2 INTEGER, LA INTEGER, LA2 INTEGER, MI INTEGER, MI2 INTEGER);
CREATE TABLE Suoni (ID INTEGER PRIMARY KEY AUTOINCREMENT, Indice INTEGER, Nota TEXT COLLATE NOCASE, Tono TEXT COLLATE NOCASE,
  Percorso TEXT COLLATE NOCASE, HTML TEXT COLLATE NOCASE, D4 BOOLEAN NOT NULL DEFAULT 0, scala INTEGER, scalaN TEXT COLLATE NOCASE, File TEXT COLLATE NOCASE);
CREATE TABLE SuoniBasso (ID INTEGER PRIMARY KEY AUTOINCREMENT, Indice INTEGER, Nota TEXT COLLATE NOCASE, Tono TEXT COLLATE NOCASE,
  Percorso TEXT COLLATE NOCASE, HTML TEXT COLLATE NOCASE, D4 BOOLEAN NOT NULL DEFAULT 0, scala INTEGER, scalaN TEXT COLLATE NOCASE, File TEXT COLLATE NOCASE);

INSERT INTO Nota (ID, Nota) VALUES
(1, 'DO'),
(2, 'DO#/Reb'),
(3, 'RE'),
(4, 'RE#/MIb'),
(5, 'MI'),
(6, 'FA'),
(7, 'FA#/SOLb'),
(8, 'SOL'),
(9, 'SOL#/LAb'),
(10, 'LA'),
(11, 'LA#/SIb'),
(12, 'SI');
INSERT INTO Tono (ID, Tono) VALUES
(1, 'Maggiore'),
(2, 'maj7'),
(3, 'maj9'),
(4, 'maj11'),
(5, 'maj13'),
(6, 'maj9 # 11'),
(7, 'maj13 # 11'),
(8, '6'),
(9, 'add9'),
(10, '6add9'),
(11, 'maj7b5'),
(12, 'maj7 # 5'),
(13, 'Minore'),
(14, 'm7'),
(15, 'm9'),
(16, 'm11'),
(17, 'm13'),
(18, 'm6'),
(19, 'madd9'),
(20, 'm6add9'),
(21, 'mmaj7'),
(22, 'mmaj9'),
(23, 'm7b5'),
(24, 'm7 # 5'),
(25, '7'),
(26, '9'),
(27, '11'),
(28, '13'),
(29, '7sus4'),
(30, '7b5'),
(31, '7 # 5'),
(32, '7b9'),
(33, '7 # 9'),
(34, '7 (b5, b9)'),
(35, '7 (b5,  # 9)'),
(36, '7 (# 5, b9)'),
(37, '7 ( # 5, # 9)'),
(38, '9b5'),
(39, '9 # 5'),
(40, '13  #  11'),
(41, '13b9'),
(42, '11b9'),
(43, 'aug'),
(44, 'dim'),
(45, 'dim7'),
(46, '5'),
(47, 'sus4'),
(48, 'sus2'),
(49, 'sus2sus4'),
(50, '-5');

-- Chords; a fret field holds the absolute fret, '' when unused. Controllo, ControlloNum,
-- IndiceCoppia, NomeFile, NomePDF, E1…ee2, barrestecca and numbarra are what Utility writes.
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, g1, d1, a1, Web, "0MIC0", "0SOL0", "5SI1", "3RE2", "2LA3")
  VALUES (1, 'DO', 'Maggiore', '0', 1, 1, 0, 'MDOMaggiore-1.Jpg', 'DO Maggiore-1.Pdf', 'CT00E100B201G300D402A503', '00|  |01|  |00|  |02|  |03|  |  |  |', 1, 1, 0, 0, 0, 1, 0, 2, 3, 'https://www.chords.example/musica/accordi/do-maggiore.html', '0', '0', '1', '2', '3');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, b2, g1, g2, d1, d2, a1, Web, "1MI1", "5SI1", "5SI3", "4SOL1", "4SOL3", "3RE1", "3RE3", "2LA1")
  VALUES (2, 'DO', 'Maggiore', '3', 1, 1, -1, 'MDOMaggiore-2.Jpg', 'DO Maggiore-2.Pdf', 'CT03B203B205G303G305D403D405A503E603', '01|  |01|03|01|03|01|03|01|  |  |  |', 2, 4, -1, 40, 1, 1, 3, 1, 3, 1, 3, 1, 'https://www.chords.example/musica/accordi/do-maggiore.html', '3', '3', '5', '3', '5', '3', '5', '3');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, b2, g1, g2, d1, d2, a1, Web, "1MI1", "5SI1", "5SI2", "4SOL1", "4SOL3", "3RE1", "3RE3", "2LA1")
  VALUES (3, 'DO', 'Minore', '3', 1, 13, 0, 'MDOMinore-3.Jpg', 'DO Minore-3.Pdf', 'CT03B203B204G303G305D403D405A503E603', '01|  |01|02|01|03|01|03|01|  |  |  |', 3, 3, -1, 40, 1, 1, 2, 1, 3, 1, 3, 1, 'https://www.chords.example/musica/accordi/do-minore.html', '3', '3', '4', '3', '5', '3', '5', '3');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, g1, d1, a1, Web, "0MIC0", "5SI1", "4SOL3", "3RE2", "2LA3")
  VALUES (4, 'DO', '7', '0', 1, 25, 0, 'MDO7-4.Jpg', 'DO 7-4.Pdf', 'CT00E100B201G303D402A503', '00|  |01|  |03|  |02|  |03|  |  |  |', 4, 2, 0, 0, 0, 1, 3, 2, 3, 'https://www.chords.example/musica/accordi/do-7.html', '0', '1', '3', '2', '3');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, g1, d1, Web, "0RE0", "1MI2", "5SI3", "4SOL2")
  VALUES (5, 'RE', 'Maggiore', '0', 3, 1, 0, 'MREMaggiore-5.Jpg', 'RE Maggiore-5.Pdf', 'CT00B203G302D400E602', '02|  |03|  |02|  |00|  |  |  |  |  |', 5, 6, 0, 0, 2, 3, 2, 0, 'https://www.chords.example/musica/accordi/re-maggiore.html', '0', '2', '3', '2');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, b2, g1, g2, d1, d2, a1, Web, "1MI1", "5SI1", "5SI3", "4SOL1", "4SOL3", "3RE1", "3RE3", "2LA1")
  VALUES (6, 'RE', 'Maggiore', '5', 3, 1, -1, 'MREMaggiore-6.Jpg', 'RE Maggiore-6.Pdf', 'CT05B205B207G305G307D405D407A505E605', '01|  |01|03|01|03|01|03|01|  |  |  |', 2, 4, -1, 40, 1, 1, 3, 1, 3, 1, 3, 1, 'https://www.chords.example/musica/accordi/re-maggiore.html', '5', '5', '7', '5', '7', '5', '7', '5');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, g1, d1, Web, "0RE0", "1MI1", "5SI3", "4SOL2")
  VALUES (7, 'RE', 'Minore', '0', 3, 13, 0, 'MREMinore-7.Jpg', 'RE Minore-7.Pdf', 'CT00B203G302D400E601', '01|  |03|  |02|  |00|  |  |  |  |  |', 6, 5, 0, 0, 1, 3, 2, 0, 'https://www.chords.example/musica/accordi/re-minore.html', '0', '1', '3', '2');
INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF, Controllo, ControlloNum, IdControllo, IndiceCoppia, barrestecca, numbarra, E1, b1, g1, g2, d1, d2, a1, a2, ee1, Web, "1MI1", "5SI1", "4SOL1", "4SOL2", "3RE1", "3RE3", "2LA1", "2LA3", "6MI1")
  VALUES (8, 'FA', 'Maggiore', '1', 6, 1, 0, 'MFAMaggiore-8.Jpg', 'FA Maggiore-8.Pdf', 'CT01E101B201G301G302D401D403A501A503E601', '00|  |00|  |00|01|00|02|00|02|00|  |', 7, 0, -1, 50, 0, 0, 0, 1, 0, 2, 0, 2, 0, 'https://www.chords.example/musica/accordi/fa-maggiore.html', '1', '1', '1', '2', '1', '3', '1', '3', '1');

-- Fret schemes, as Utility > Sincronizza Schema Accordi writes them (Accordi.IdControllo).
INSERT INTO AccordiControllo (Id, Controllo, Capotasto, MIC, MIC2, SI, SI2, SOL, SOL2, RE, RE2, LA, LA2, MI, MI2) VALUES
(1, '0001000203', 0, 0, NULL, 1, NULL, 0, NULL, 2, NULL, 3, NULL, NULL, NULL),
(2, '0101010101030303', 4, NULL, NULL, 1, 3, 1, 3, 1, 3, 1, NULL, 1, NULL),
(3, '0101010101020303', 2, NULL, NULL, 1, 2, 1, 3, 1, 3, 1, NULL, 1, NULL),
(4, '0001030203', 0, 0, NULL, 1, NULL, 3, NULL, 2, NULL, 3, NULL, NULL, NULL),
(5, '03020002', 0, NULL, NULL, 3, NULL, 2, NULL, 0, NULL, NULL, NULL, 2, NULL),
(6, '03020001', 0, NULL, NULL, 3, NULL, 2, NULL, 0, NULL, NULL, NULL, 1, NULL),
(7, '010101010101020303', 0, 1, NULL, 1, NULL, 1, 2, 1, 3, 1, 3, 1, NULL);

-- Scales: one group (HTML) per tonality, 3 fingers (D4 = 0) and 4 fingers (D4 = -1), five per
-- line of the scale menu page; one row per position (scala), with its picture (File).
INSERT INTO Suoni (Indice, Nota, Tono, Percorso, HTML, D4, scala, scalaN, File) VALUES
(1, 'DO', 'Maggiore', 'Maggiore', 'DOMaggiore3.html', 0, 1, 'Prima', 'DOMaggiore3-1.jpg'),
(1, 'DO', 'Maggiore', 'Maggiore', 'DOMaggiore3.html', 0, 2, 'Seconda', 'DOMaggiore3-2.jpg'),
(2, 'DO', 'Minore', 'Minore', 'DOMinore3.html', 0, 1, 'Prima', 'DOMinore3-1.jpg'),
(2, 'DO', 'Minore', 'Minore', 'DOMinore3.html', 0, 2, 'Seconda', 'DOMinore3-2.jpg'),
(3, 'DO', 'Blues', 'Blues', 'DOBlues3.html', 0, 1, 'Prima', 'DOBlues3-1.jpg'),
(3, 'DO', 'Blues', 'Blues', 'DOBlues3.html', 0, 2, 'Seconda', 'DOBlues3-2.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'DOPentaMaggiore3.html', 0, 1, 'Prima', 'DOPentaMaggiore3-1.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'DOPentaMaggiore3.html', 0, 2, 'Seconda', 'DOPentaMaggiore3-2.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'DOPentaMinore3.html', 0, 1, 'Prima', 'DOPentaMinore3-1.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'DOPentaMinore3.html', 0, 2, 'Seconda', 'DOPentaMinore3-2.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'DOMaggiore4.html', -1, 1, 'Prima', 'DOMaggiore4-1.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'DOMaggiore4.html', -1, 2, 'Seconda', 'DOMaggiore4-2.jpg'),
(7, 'DO', 'Minore', 'Minore', 'DOMinore4.html', -1, 1, 'Prima', 'DOMinore4-1.jpg'),
(7, 'DO', 'Minore', 'Minore', 'DOMinore4.html', -1, 2, 'Seconda', 'DOMinore4-2.jpg'),
(8, 'DO', 'Blues', 'Blues', 'DOBlues4.html', -1, 1, 'Prima', 'DOBlues4-1.jpg'),
(8, 'DO', 'Blues', 'Blues', 'DOBlues4.html', -1, 2, 'Seconda', 'DOBlues4-2.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'DOPentaMaggiore4.html', -1, 1, 'Prima', 'DOPentaMaggiore4-1.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'DOPentaMaggiore4.html', -1, 2, 'Seconda', 'DOPentaMaggiore4-2.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'DOPentaMinore4.html', -1, 1, 'Prima', 'DOPentaMinore4-1.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'DOPentaMinore4.html', -1, 2, 'Seconda', 'DOPentaMinore4-2.jpg');
INSERT INTO SuoniBasso (Indice, Nota, Tono, Percorso, HTML, D4, scala, scalaN, File) VALUES
(1, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore3.html', 0, 1, 'Prima', 'BassoDOMaggiore3-1.jpg'),
(1, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore3.html', 0, 2, 'Seconda', 'BassoDOMaggiore3-2.jpg'),
(1, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore3.html', 0, 3, 'Terza', 'BassoDOMaggiore3-3.jpg'),
(1, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore3.html', 0, 4, 'Quarta', 'BassoDOMaggiore3-4.jpg'),
(2, 'DO', 'Minore', 'Minore', 'BassoDOMinore3.html', 0, 1, 'Prima', 'BassoDOMinore3-1.jpg'),
(2, 'DO', 'Minore', 'Minore', 'BassoDOMinore3.html', 0, 2, 'Seconda', 'BassoDOMinore3-2.jpg'),
(2, 'DO', 'Minore', 'Minore', 'BassoDOMinore3.html', 0, 3, 'Terza', 'BassoDOMinore3-3.jpg'),
(2, 'DO', 'Minore', 'Minore', 'BassoDOMinore3.html', 0, 4, 'Quarta', 'BassoDOMinore3-4.jpg'),
(3, 'DO', 'Blues', 'Blues', 'BassoDOBlues3.html', 0, 1, 'Prima', 'BassoDOBlues3-1.jpg'),
(3, 'DO', 'Blues', 'Blues', 'BassoDOBlues3.html', 0, 2, 'Seconda', 'BassoDOBlues3-2.jpg'),
(3, 'DO', 'Blues', 'Blues', 'BassoDOBlues3.html', 0, 3, 'Terza', 'BassoDOBlues3-3.jpg'),
(3, 'DO', 'Blues', 'Blues', 'BassoDOBlues3.html', 0, 4, 'Quarta', 'BassoDOBlues3-4.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore3.html', 0, 1, 'Prima', 'BassoDOPentaMaggiore3-1.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore3.html', 0, 2, 'Seconda', 'BassoDOPentaMaggiore3-2.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore3.html', 0, 3, 'Terza', 'BassoDOPentaMaggiore3-3.jpg'),
(4, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore3.html', 0, 4, 'Quarta', 'BassoDOPentaMaggiore3-4.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore3.html', 0, 1, 'Prima', 'BassoDOPentaMinore3-1.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore3.html', 0, 2, 'Seconda', 'BassoDOPentaMinore3-2.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore3.html', 0, 3, 'Terza', 'BassoDOPentaMinore3-3.jpg'),
(5, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore3.html', 0, 4, 'Quarta', 'BassoDOPentaMinore3-4.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore4.html', -1, 1, 'Prima', 'BassoDOMaggiore4-1.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore4.html', -1, 2, 'Seconda', 'BassoDOMaggiore4-2.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore4.html', -1, 3, 'Terza', 'BassoDOMaggiore4-3.jpg'),
(6, 'DO', 'Maggiore', 'Maggiore', 'BassoDOMaggiore4.html', -1, 4, 'Quarta', 'BassoDOMaggiore4-4.jpg'),
(7, 'DO', 'Minore', 'Minore', 'BassoDOMinore4.html', -1, 1, 'Prima', 'BassoDOMinore4-1.jpg'),
(7, 'DO', 'Minore', 'Minore', 'BassoDOMinore4.html', -1, 2, 'Seconda', 'BassoDOMinore4-2.jpg'),
(7, 'DO', 'Minore', 'Minore', 'BassoDOMinore4.html', -1, 3, 'Terza', 'BassoDOMinore4-3.jpg'),
(7, 'DO', 'Minore', 'Minore', 'BassoDOMinore4.html', -1, 4, 'Quarta', 'BassoDOMinore4-4.jpg'),
(8, 'DO', 'Blues', 'Blues', 'BassoDOBlues4.html', -1, 1, 'Prima', 'BassoDOBlues4-1.jpg'),
(8, 'DO', 'Blues', 'Blues', 'BassoDOBlues4.html', -1, 2, 'Seconda', 'BassoDOBlues4-2.jpg'),
(8, 'DO', 'Blues', 'Blues', 'BassoDOBlues4.html', -1, 3, 'Terza', 'BassoDOBlues4-3.jpg'),
(8, 'DO', 'Blues', 'Blues', 'BassoDOBlues4.html', -1, 4, 'Quarta', 'BassoDOBlues4-4.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore4.html', -1, 1, 'Prima', 'BassoDOPentaMaggiore4-1.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore4.html', -1, 2, 'Seconda', 'BassoDOPentaMaggiore4-2.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore4.html', -1, 3, 'Terza', 'BassoDOPentaMaggiore4-3.jpg'),
(9, 'DO', 'PentaMaggiore', 'PentaMaggiore', 'BassoDOPentaMaggiore4.html', -1, 4, 'Quarta', 'BassoDOPentaMaggiore4-4.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore4.html', -1, 1, 'Prima', 'BassoDOPentaMinore4-1.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore4.html', -1, 2, 'Seconda', 'BassoDOPentaMinore4-2.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore4.html', -1, 3, 'Terza', 'BassoDOPentaMinore4-3.jpg'),
(10, 'DO', 'PentaMinore', 'PentaMinore', 'BassoDOPentaMinore4.html', -1, 4, 'Quarta', 'BassoDOPentaMinore4-4.jpg');

COMMIT;
