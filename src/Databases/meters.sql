-- Meter data: in-line meter bores (inches), the features and choices of models 240 (in-line) and
-- 241 (insertion) with their defaults, the accessories, and the flange material limits.
CREATE TABLE InLine ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, InsideDia DOUBLE NOT NULL DEFAULT 0);
INSERT INTO InLine (Name, InsideDia) VALUES
('1/2 Inch', 0.546),
('3/4 Inch', 0.742),
('1 Inch', 0.957),
('1-1/2 Inch', 1.5),
('2 Inch', 1.939),
('3 Inch', 2.9),
('4 Inch', 3.826),
('6 Inch', 5.761),
('8 Inch', 7.625);

CREATE TABLE FeatureNums (FeatureNumber INTEGER PRIMARY KEY, MaskBits INTEGER NOT NULL DEFAULT 0, Description TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO FeatureNums (FeatureNumber, MaskBits, Description) VALUES
(1, 3, 'Meter Type'),
(2, 3, 'Electronics Mounting'),
(3, 3, 'Display'),
(4, 3, 'Input Power'),
(5, 3, 'Output Signal'),
(6, 3, 'Process Temperature'),
(7, 3, 'Pressure Transducer'),
(8, 1, 'Process Connection'),
(9, 2, 'Process Connection'),
(10, 3, 'Connection Material'),
(11, 2, 'Probe Length');

CREATE TABLE FeatureList (Code INTEGER PRIMARY KEY, FeatureNumber INTEGER NOT NULL DEFAULT 0, OrderCode TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Description TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Note TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO FeatureList (Code, FeatureNumber, OrderCode, Description, Note) VALUES
(1, 1, 'V', 'Volumetric flow', ''),
(2, 1, 'VT', 'Mass flow, temperature compensated', ''),
(3, 1, 'VTP', 'Mass flow, temperature and pressure compensated', ''),
(4, 1, 'VT EMS', 'Temperature compensated, energy monitoring', ''),
(5, 1, 'VTP EMS', 'Temperature and pressure compensated, energy monitoring', ''),
(6, 1, 'VTEP', 'Mass flow, external pressure input', ''),
(7, 2, 'E2', 'Local mounted electronics', ''),
(8, 2, 'E4()', 'Remote mounted electronics (cable length in feet)', ''),
(9, 3, 'D', 'LCD display', ''),
(10, 3, 'N', 'No display', ''),
(11, 4, 'DC', '12 to 36 VDC', ''),
(12, 4, 'AC', '100 to 240 VAC', ''),
(13, 4, 'LP', 'Loop powered', ''),
(14, 5, 'V4H', 'One analog output (4-20 mA), one pulse, HART', ''),
(15, 5, 'V4M', 'One analog output (4-20 mA), one pulse, MODBUS', ''),
(16, 5, 'V4LH', 'Analog output (4-20 mA), alarm and pulse, HART', ''),
(17, 5, 'PV1L', 'Loop powered, one analog output (4-20 mA)', ''),
(18, 6, 'ST', 'Standard temperature, to 500 deg F', ''),
(19, 6, 'HT', 'High temperature, to 750 deg F', ''),
(20, 7, 'P0', 'No pressure transducer', ''),
(21, 7, 'P1', 'Pressure transducer, 100 psia', ''),
(22, 7, 'P3', 'Pressure transducer, 300 psia', ''),
(23, 7, 'P5', 'Pressure transducer, 500 psia', ''),
(24, 7, 'P15', 'Pressure transducer, 1500 psia', ''),
(25, 8, 'W', 'Wafer', ''),
(26, 8, 'F', 'ANSI 150 lb flange', ''),
(27, 8, 'G', 'ANSI 300 lb flange', ''),
(28, 8, 'H', 'ANSI 600 lb flange', ''),
(29, 8, 'FD', 'DIN PN16 flange', ''),
(30, 8, 'GD', 'DIN PN40 flange', ''),
(31, 8, 'HD', 'DIN PN64 flange', ''),
(32, 9, 'CM', '1-1/2 inch NPT compression fitting', ''),
(33, 9, 'CF', 'Compression fitting, ANSI 150 lb flange', ''),
(34, 9, 'CFD', 'Compression fitting, DIN PN16 flange', ''),
(35, 9, 'CG', 'Compression fitting, ANSI 300 lb flange', ''),
(36, 9, 'CGD', 'Compression fitting, DIN PN40 flange', ''),
(37, 9, 'PM', 'Packing gland, 2 inch NPT', ''),
(38, 9, 'PF', 'Packing gland, ANSI 150 lb flange', ''),
(39, 9, 'PG', 'Packing gland, ANSI 300 lb flange', ''),
(40, 9, 'PMR', 'Packing gland with retractor, 2 inch NPT', ''),
(41, 9, 'PFR', 'Packing gland with retractor, ANSI 150 lb flange', ''),
(42, 10, 'S', '316L stainless steel', ''),
(43, 10, 'C', 'Carbon steel', ''),
(44, 11, 'LS', 'Standard length', ''),
(45, 11, 'LC', 'Compact length', ''),
(46, 11, 'LE', 'Extended length', '');

CREATE TABLE "Default" (ModelNumber INTEGER NOT NULL DEFAULT 0, FeatureNumber INTEGER NOT NULL DEFAULT 0, Code INTEGER NOT NULL DEFAULT 0);
INSERT INTO "Default" (ModelNumber, FeatureNumber, Code) VALUES
(240, 1, 2),
(240, 2, 7),
(240, 3, 9),
(240, 4, 11),
(240, 5, 14),
(240, 6, 18),
(240, 7, 20),
(240, 8, 26),
(240, 10, 42),
(241, 1, 2),
(241, 2, 7),
(241, 3, 9),
(241, 4, 11),
(241, 5, 14),
(241, 6, 18),
(241, 7, 20),
(241, 9, 32),
(241, 10, 42),
(241, 11, 44);

CREATE VIEW Defaultdesc AS SELECT d.ModelNumber, d.FeatureNumber, f.OrderCode, f.Description FROM "Default" d JOIN FeatureList f ON f.Code = d.Code;
CREATE VIEW M22_featurelist AS SELECT f.* FROM FeatureList f JOIN FeatureNums n ON n.FeatureNumber = f.FeatureNumber WHERE (n.MaskBits & 1) <> 0;
CREATE VIEW M23_featurelist AS SELECT f.* FROM FeatureList f JOIN FeatureNums n ON n.FeatureNumber = f.FeatureNumber WHERE (n.MaskBits & 2) <> 0;
CREATE VIEW FullList AS SELECT * FROM FeatureList;

CREATE TABLE Accessories ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, ItemNumber INTEGER NOT NULL DEFAULT 0, OrderCode TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Description TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Note TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO Accessories (ItemNumber, OrderCode, Description, Note) VALUES
(1, 'CBL-25', 'Remote electronics cable, 25 ft', ''),
(2, 'CBL-50', 'Remote electronics cable, 50 ft', ''),
(3, 'STR-8', 'Flow conditioner, 8 diameters', ''),
(4, 'HTR', 'Hot tap insertion kit', ''),
(5, 'PMK', 'Pipe mounting kit', ''),
(6, 'CFG', 'Configuration software and cable', '');

-- Lowest process temperature for each connection material and flange (ASME in deg F, DIN in deg C).
CREATE TABLE FlangeTests_ASME ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, Material TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Flange TEXT NOT NULL DEFAULT '' COLLATE NOCASE, MinimumTemp DOUBLE NOT NULL DEFAULT 0);
INSERT INTO FlangeTests_ASME (Material, Flange, MinimumTemp) VALUES
('C', 'W', -20),
('C', 'F', -20),
('C', 'G', -20),
('C', 'H', -20),
('C', 'CF', -20),
('C', 'CG', -20),
('C', 'PF', -20),
('C', 'PG', -20),
('C', 'PFR', -20),
('S', 'W', -325),
('S', 'F', -325),
('S', 'G', -325),
('S', 'H', -325),
('S', 'CF', -325),
('S', 'CG', -325),
('S', 'PF', -325),
('S', 'PG', -325),
('S', 'PFR', -325);

CREATE TABLE FlangeTests_DIN ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, Material TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Flange TEXT NOT NULL DEFAULT '' COLLATE NOCASE, MinimumTemp DOUBLE NOT NULL DEFAULT 0);
INSERT INTO FlangeTests_DIN (Material, Flange, MinimumTemp) VALUES
('C', 'FD', -10),
('C', 'GD', -10),
('C', 'HD', -10),
('C', 'CFD', -10),
('C', 'CGD', -10),
('S', 'FD', -196),
('S', 'GD', -196),
('S', 'HD', -196),
('S', 'CFD', -196),
('S', 'CGD', -196);

CREATE TABLE PXDTest ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, Code TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Description TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO PXDTest (Code, Description) VALUES ('P1', '100'), ('P3', '300'), ('P5', '500'), ('P15', '1500');
