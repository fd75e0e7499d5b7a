-- Unit conversion tables: a value in a unit is (value + offset) * factor in the table's base unit.
-- Numbers are declared DOUBLE (REAL affinity): Mono.Data.Sqlite reads a column declared REAL as Single.
-- flow: factor relative to ft^3 (volumes) or lb (masses); offset is the flow type 0 volume, 1 mass, 2 standard, 3 normal.
CREATE TABLE flow ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO flow (abbrv, factor, [offset], keyorder) VALUES
('ft^3', 1, 0, 1),
('gal', 0.133680556, 0, 2),
('bbl', 5.61458333, 0, 3),
('l', 0.0353146667, 0, 4),
('m^3', 35.3146667, 0, 5),
('lb', 1, 1, 6),
('kg', 2.20462262, 1, 7),
('SCF', 1, 2, 8),
('Sm^3', 35.3146667, 2, 9),
('Nm^3', 35.3146667, 3, 10),
('Nl', 0.0353146667, 3, 11);

-- timebase: seconds per unit.
CREATE TABLE timebase ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO timebase (abbrv, factor, [offset], keyorder) VALUES
('sec', 1, 0, 1),
('min', 60, 0, 2),
('hr', 3600, 0, 3),
('day', 86400, 0, 4);

-- temperature: base K.
CREATE TABLE temperature ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO temperature (abbrv, factor, [offset], keyorder) VALUES
('deg F', 0.5555555555555556, 459.67, 1),
('deg C', 1, 273.15, 2),
('K', 1, 0, 3),
('Rk', 0.5555555555555556, 0, 4);

-- pressure: Pa per unit.
CREATE TABLE pressure ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO pressure (abbrv, factor, [offset], keyorder) VALUES
('psi', 6894.75729, 0, 1),
('kPa', 1000, 0, 2),
('bar', 100000, 0, 3),
('atm(std)', 101325, 0, 4),
('Pa', 1, 0, 5),
('MPa', 1000000, 0, 6),
('kg/cm^2', 98066.5, 0, 7),
('inH2O', 249.08891, 0, 8),
('mmHg', 133.322387, 0, 9);

-- density: base kg/m^3.
CREATE TABLE density ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO density (abbrv, factor, [offset], keyorder) VALUES
('lb/ft^3', 16.0184634, 0, 1),
('kg/m^3', 1, 0, 2),
('g/cm^3', 1000, 0, 3),
('lb/gal', 119.826427, 0, 4);

-- viscosity: base cP.
CREATE TABLE viscosity ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO viscosity (abbrv, factor, [offset], keyorder) VALUES
('cP', 1, 0, 1),
('P', 100, 0, 2),
('Pa s', 1000, 0, 3),
('lb/ft s', 1488.16394, 0, 4);

-- length: base m.
CREATE TABLE length ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO length (abbrv, factor, [offset], keyorder) VALUES
('in', 0.0254, 0, 1),
('ft', 0.3048, 0, 2),
('mm', 0.001, 0, 3),
('cm', 0.01, 0, 4),
('m', 1, 0, 5),
('km', 1000, 0, 6);

-- mass: base kg.
CREATE TABLE mass ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, abbrv TEXT NOT NULL DEFAULT '' COLLATE NOCASE, factor DOUBLE NOT NULL DEFAULT 0, [offset] DOUBLE NOT NULL DEFAULT 0, keyorder INTEGER NOT NULL DEFAULT 0);
INSERT INTO mass (abbrv, factor, [offset], keyorder) VALUES
('lb', 0.45359237, 0, 1),
('kg', 1, 0, 2);

