-- Fluid constants. RealGas: gs (air = 1), pc psia, tc deg R, viscosity = constc3 * T[K]^constc4 Pa s.
-- liquids: tc deg R, pc psia, mw, zc for the Goyal density; viscosity v1 and v2 (cP) at t1 and t2 (deg R).
CREATE TABLE RealGas ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, gs DOUBLE NOT NULL DEFAULT 0, pc DOUBLE NOT NULL DEFAULT 0, tc DOUBLE NOT NULL DEFAULT 0, constc3 DOUBLE NOT NULL DEFAULT 0, constc4 DOUBLE NOT NULL DEFAULT 0);
INSERT INTO RealGas (name, gs, pc, tc, constc3, constc4) VALUES
('Air', 1.0, 547.0, 238.5, 2.665E-07, 0.743),
('Carbon Dioxide', 1.519, 1070.0, 547.4, 9.15E-08, 0.894),
('Methane', 0.554, 667.0, 343.0, 1.168E-07, 0.80),
('Nitrogen', 0.967, 492.5, 227.2, 2.511E-07, 0.748);

CREATE TABLE liquids ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, tc DOUBLE NOT NULL DEFAULT 0, pc DOUBLE NOT NULL DEFAULT 0, mw DOUBLE NOT NULL DEFAULT 0, zc DOUBLE NOT NULL DEFAULT 0, t1 DOUBLE NOT NULL DEFAULT 0, v1 DOUBLE NOT NULL DEFAULT 0, t2 DOUBLE NOT NULL DEFAULT 0, v2 DOUBLE NOT NULL DEFAULT 0);
INSERT INTO liquids (name, tc, pc, mw, zc, t1, v1, t2, v2) VALUES
('Acetone', 914.6, 681.7, 58.08, 0.233, 527.67, 0.32, 599.67, 0.24),
('Benzene', 1011.9, 710.0, 78.11, 0.271, 527.67, 0.652, 599.67, 0.39),
('Methanol', 922.7, 1174.0, 32.04, 0.224, 527.67, 0.59, 599.67, 0.35),
('Toluene', 1065.2, 595.9, 92.14, 0.264, 527.67, 0.59, 599.67, 0.38);

-- Fluids the user defines (same columns as the newapps tables of the same names).
CREATE TABLE othergas ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, AppIndex INTEGER NOT NULL DEFAULT 0, Name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Viscosity DOUBLE NOT NULL DEFAULT 0, ViscosityUnit TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Z DOUBLE NOT NULL DEFAULT 1, Gs DOUBLE NOT NULL DEFAULT 0);
INSERT INTO othergas (AppIndex, Name, Viscosity, ViscosityUnit, Z, Gs) VALUES (0, 'Argon', 0.0223, 'cP', 0.999, 1.38);

CREATE TABLE otherLiquid ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, AppIndex INTEGER NOT NULL DEFAULT 0, Name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Density DOUBLE NOT NULL DEFAULT 0, DensityUnit TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Viscosity DOUBLE NOT NULL DEFAULT 0, ViscosityUnit TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO otherLiquid (AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit) VALUES (0, 'Ethylene Glycol', 1113.0, 'kg/m^3', 16.1, 'cP');

CREATE TABLE liquifiedgas ([Index] INTEGER PRIMARY KEY AUTOINCREMENT, AppIndex INTEGER NOT NULL DEFAULT 0, Name TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Density DOUBLE NOT NULL DEFAULT 0, DensityUnit TEXT NOT NULL DEFAULT '' COLLATE NOCASE, Viscosity DOUBLE NOT NULL DEFAULT 0, ViscosityUnit TEXT NOT NULL DEFAULT '' COLLATE NOCASE);
INSERT INTO liquifiedgas (AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit) VALUES (0, 'Propane', 493.0, 'kg/m^3', 0.1, 'cP');

