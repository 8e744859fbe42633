-- dbunitscurrent: the unit conversion database (SQLite text; the build makes database/dbunitscurrent.mdb from it).
-- Read by mod_common.5.vb, MainForm.29.vb, MainForm.30.vb, MainForm.31.vb.
-- tbl_unitgroups is read by position after SELECT *: 1 = fld_groupname. intdisplay -1 = shown, 0 = deleted.
-- tbl_unitnames is read by position after SELECT *: 5 = fld_txtunitname1. Each row is one conversion
-- "A TO B", A being the group's base unit, and intconvert is how many B make one A:
-- the program shows value x intconvert (A into B) and value / intconvert (B back into A).
-- The four temperature rows named in MainForm.31.vb are converted by formula; their intconvert only has to
-- be non-null. Name columns are COLLATE NOCASE because Jet compares and sorts text ignoring case.
-- Declared types set the .NET types read back: INT gives Int32 (Jet's Long Integer), DOUBLE gives Double
-- (REAL would give Single).
PRAGMA foreign_keys = OFF;
BEGIN TRANSACTION;

CREATE TABLE tbl_unitgroups (
    intgroup      INT,
    fld_groupname TEXT COLLATE NOCASE,
    intdisplay    INT
);

CREATE TABLE tbl_unitnames (
    intunitid        INTEGER PRIMARY KEY,
    intgroup         INT,
    intconvert       DOUBLE NOT NULL,
    intdisplay       INT,
    fld_txtsymbol    TEXT,
    fld_txtunitname1 TEXT COLLATE NOCASE
);

INSERT INTO tbl_unitgroups (intgroup, fld_groupname, intdisplay) VALUES
    (1, 'Length', -1),
    (2, 'Mass', -1),
    (3, 'Volume', -1),
    (4, 'Pressure', -1),
    (5, 'Energy', -1),
    (6, 'Power', -1),
    (7, 'Temperature', -1),
    (8, 'Time', -1),
    (9, 'Area', -1),
    (10, 'Velocity', -1);

INSERT INTO tbl_unitnames (intgroup, intconvert, intdisplay, fld_txtsymbol, fld_txtunitname1) VALUES
    -- 1 Length, from metres
    (1, 1000,              -1, 'm > mm',  'METRE TO MILLIMETRE'),
    (1, 100,               -1, 'm > cm',  'METRE TO CENTIMETRE'),
    (1, 0.001,             -1, 'm > km',  'METRE TO KILOMETRE'),
    (1, 39.3700787402,     -1, 'm > in',  'METRE TO INCH'),
    (1, 3.28083989501,     -1, 'm > ft',  'METRE TO FOOT'),
    (1, 1.09361329834,     -1, 'm > yd',  'METRE TO YARD'),
    (1, 0.000621371192237, -1, 'm > mi',  'METRE TO MILE'),
    (1, 1e10,              -1, 'm > Å',   'METRE TO ANGSTROM'),
    -- 2 Mass, from kilograms
    (2, 1000,              -1, 'kg > g',  'KILOGRAM TO GRAM'),
    (2, 1000000,           -1, 'kg > mg', 'KILOGRAM TO MILLIGRAM'),
    (2, 0.001,             -1, 'kg > t',  'KILOGRAM TO TONNE'),
    (2, 2.20462262185,     -1, 'kg > lb', 'KILOGRAM TO POUND'),
    (2, 35.2739619496,     -1, 'kg > oz', 'KILOGRAM TO OUNCE'),
    (2, 0.157473044418,    -1, 'kg > st', 'KILOGRAM TO STONE'),
    -- 3 Volume, from litres
    (3, 1000,              -1, 'L > mL',     'LITRE TO MILLILITRE'),
    (3, 0.001,             -1, 'L > m3',     'LITRE TO CUBIC METRE'),
    (3, 0.264172052358,    -1, 'L > US gal', 'LITRE TO US GALLON'),
    (3, 0.219969248299,    -1, 'L > gal',    'LITRE TO IMPERIAL GALLON'),
    (3, 0.0353146667215,   -1, 'L > ft3',    'LITRE TO CUBIC FOOT'),
    (3, 33.8140227018,     -1, 'L > fl oz',  'LITRE TO US FLUID OUNCE'),
    -- 4 Pressure, from standard atmospheres
    (4, 101325,            -1, 'atm > Pa',   'ATMOSPHERE TO PASCAL'),
    (4, 101.325,           -1, 'atm > kPa',  'ATMOSPHERE TO KILOPASCAL'),
    (4, 1.01325,           -1, 'atm > bar',  'ATMOSPHERE TO BAR'),
    (4, 760,               -1, 'atm > Torr', 'ATMOSPHERE TO TORR'),
    (4, 759.999891726,     -1, 'atm > mmHg', 'ATMOSPHERE TO MMHG'),
    (4, 14.6959487755,     -1, 'atm > psi',  'ATMOSPHERE TO PSI'),
    -- 5 Energy, from joules (thermochemical calorie, IT Btu)
    (5, 0.001,             -1, 'J > kJ',   'JOULE TO KILOJOULE'),
    (5, 0.239005736138,    -1, 'J > cal',  'JOULE TO CALORIE'),
    (5, 0.000239005736138, -1, 'J > kcal', 'JOULE TO KILOCALORIE'),
    (5, 6.24150907446e18,  -1, 'J > eV',   'JOULE TO ELECTRONVOLT'),
    (5, 0.000947817120313, -1, 'J > Btu',  'JOULE TO BTU'),
    (5, 2.77777777778e-7,  -1, 'J > kWh',  'JOULE TO KILOWATT HOUR'),
    -- 6 Power, from watts (mechanical horsepower)
    (6, 0.001,             -1, 'W > kW',    'WATT TO KILOWATT'),
    (6, 0.000001,          -1, 'W > MW',    'WATT TO MEGAWATT'),
    (6, 0.0013410220896,   -1, 'W > hp',    'WATT TO HORSEPOWER'),
    (6, 3.41214163313,     -1, 'W > Btu/h', 'WATT TO BTU PER HOUR'),
    (6, 0.239005736138,    -1, 'W > cal/s', 'WATT TO CALORIE PER SECOND'),
    -- 7 Temperature: the first four go by the formulas in MainForm.30.vb (intconvert unused)
    (7, 1,                 -1, 'K > °F',  'KELVIN TO FAHRENHEIT'),
    (7, 1,                 -1, 'K > °C',  'KELVIN TO CELSIUS'),
    (7, 1,                 -1, '°C > °R', 'CELSIUS TO RANKINE'),
    (7, 1,                 -1, '°C > °F', 'CELSIUS TO FAHRENHEIT'),
    (7, 1.8,               -1, 'K > °R',  'KELVIN TO RANKINE'),
    -- 8 Time, from hours
    (8, 60,                -1, 'h > min', 'HOUR TO MINUTE'),
    (8, 3600,              -1, 'h > s',   'HOUR TO SECOND'),
    (8, 3600000,           -1, 'h > ms',  'HOUR TO MILLISECOND'),
    (8, 0.0416666666667,   -1, 'h > d',   'HOUR TO DAY'),
    (8, 0.00595238095238,  -1, 'h > wk',  'HOUR TO WEEK'),
    -- 9 Area, from square metres
    (9, 10000,             -1, 'm2 > cm2', 'SQUARE METRE TO SQUARE CENTIMETRE'),
    (9, 10.7639104167,     -1, 'm2 > ft2', 'SQUARE METRE TO SQUARE FOOT'),
    (9, 1550.00310001,     -1, 'm2 > in2', 'SQUARE METRE TO SQUARE INCH'),
    (9, 0.0001,            -1, 'm2 > ha',  'SQUARE METRE TO HECTARE'),
    (9, 0.000247105381467, -1, 'm2 > ac',  'SQUARE METRE TO ACRE'),
    -- 10 Velocity, from metres per second
    (10, 3.6,              -1, 'm/s > km/h', 'METRE PER SECOND TO KILOMETRE PER HOUR'),
    (10, 2.23693629205,    -1, 'm/s > mph',  'METRE PER SECOND TO MILE PER HOUR'),
    (10, 3.28083989501,    -1, 'm/s > ft/s', 'METRE PER SECOND TO FOOT PER SECOND'),
    (10, 1.94384449244,    -1, 'm/s > kn',   'METRE PER SECOND TO KNOT');

COMMIT;
