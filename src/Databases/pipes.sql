-- ANSI B36.10 pipe sizes and schedules 40 and 80 (inches), and DIN 2448 pipes (mm).
CREATE TABLE PipeSize ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, KeyOrder INTEGER NOT NULL DEFAULT 0, NomOD TEXT NOT NULL DEFAULT '' COLLATE NOCASE, trueOD DOUBLE NOT NULL DEFAULT 0);
INSERT INTO PipeSize (KeyOrder, NomOD, trueOD) VALUES
(1, '1/2', 0.84),
(2, '3/4', 1.05),
(3, '1', 1.315),
(4, '1-1/2', 1.9),
(5, '2', 2.375),
(6, '3', 3.5),
(7, '4', 4.5),
(8, '6', 6.625),
(9, '8', 8.625),
(10, '10', 10.75),
(11, '12', 12.75);

CREATE TABLE pipeschedule ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, nominalod TEXT NOT NULL DEFAULT '' COLLATE NOCASE, schedule TEXT NOT NULL DEFAULT '' COLLATE NOCASE, diameter DOUBLE NOT NULL DEFAULT 0, wallthickness DOUBLE NOT NULL DEFAULT 0);
INSERT INTO pipeschedule (nominalod, schedule, diameter, wallthickness) VALUES
('1/2', '40', 0.622, 0.109),
('1/2', '80', 0.546, 0.147),
('3/4', '40', 0.824, 0.113),
('3/4', '80', 0.742, 0.154),
('1', '40', 1.049, 0.133),
('1', '80', 0.957, 0.179),
('1-1/2', '40', 1.61, 0.145),
('1-1/2', '80', 1.5, 0.2),
('2', '40', 2.067, 0.154),
('2', '80', 1.939, 0.218),
('3', '40', 3.068, 0.216),
('3', '80', 2.9, 0.3),
('4', '40', 4.026, 0.237),
('4', '80', 3.826, 0.337),
('6', '40', 6.065, 0.28),
('6', '80', 5.761, 0.432),
('8', '40', 7.981, 0.322),
('8', '80', 7.625, 0.5),
('10', '40', 10.02, 0.365),
('10', '80', 9.562, 0.594),
('12', '40', 11.938, 0.406),
('12', '80', 11.374, 0.688);

CREATE TABLE pipesdin ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, DN INTEGER NOT NULL DEFAULT 0, InsideDia DOUBLE NOT NULL DEFAULT 0, OuterDia DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO pipesdin (DN, InsideDia, OuterDia, keyorder) VALUES
(15, 17.3, 21.3, 1),
(20, 22.3, 26.9, 2),
(25, 28.5, 33.7, 3),
(32, 37.2, 42.4, 4),
(40, 43.1, 48.3, 5),
(50, 54.5, 60.3, 6),
(65, 70.3, 76.1, 7),
(80, 82.5, 88.9, 8),
(100, 107.1, 114.3, 9),
(150, 159.3, 168.3, 10),
(200, 206.5, 219.1, 11);
