-- nutridb: the nutrition and food additive (E-number) database (SQLite text; the build makes
-- database/nutridb.mdb from it). Read by MainForm.31.vb and MainForm.32.vb, mostly by position after SELECT *.
-- Kept small for now: the schema the code needs and a few rows.
-- tbl_group_displays: item_typ 0 = USA groups, 1 = Australia/New Zealand groups; item_number is the
-- sec_tion value of that group's foods.
-- tblproductsdatausa: positions 0-54 as MainForm.31.vb lists them (USDA SR "abbreviated" layout, per 100 g),
-- then sec_tion. Rows after USDA National Nutrient Database for Standard Reference (SR28).
-- tblproductsdata: positions 0-10 (id, food_id, food_name, energy kJ, protein g, fat g, saturated fat g,
-- available carbohydrate g, sugars g, sodium mg, weight g), then sec_tion. Its rows are NOT from the
-- Australian/NZ tables: they are the USDA rows above in that layout (kcal x 4.184 = kJ, available
-- carbohydrate = carbohydrate by difference - fibre), with made-up food_id codes.
-- vwtbltblenumsdata: a view over tblenumsdata; "-99" means no data. section: 0 antioxidants, 1 colours,
-- 2 preservatives, 3 sweeteners/emulsifiers, 4 others (the order of cmb_enumbers_grps).
-- Text columns searched, compared or sorted are COLLATE NOCASE, as Jet ignores case.
BEGIN TRANSACTION;

CREATE TABLE tbl_group_displays (
    item_typ    INTEGER,
    item_group  TEXT COLLATE NOCASE,
    item_number TEXT COLLATE NOCASE
);

CREATE TABLE tblproductsdatausa (
    id INTEGER PRIMARY KEY,
    ndb_no TEXT COLLATE NOCASE,
    shrt_desc TEXT COLLATE NOCASE,
    long_desc TEXT,
    water DOUBLE, energ_kcal DOUBLE, protein DOUBLE, lipid_tot DOUBLE, ash DOUBLE, carbohydrt DOUBLE,
    fiber_td DOUBLE, sugar_tot DOUBLE, calcium DOUBLE, iron DOUBLE, magnesium DOUBLE, phosphorus DOUBLE,
    potassium DOUBLE, sodium DOUBLE, zinc DOUBLE, copper DOUBLE, manganese DOUBLE, selenium DOUBLE,
    vit_c DOUBLE, thiamin DOUBLE, riboflavin DOUBLE, niacin DOUBLE, panto_acid DOUBLE, vit_b6 DOUBLE,
    folate_tot DOUBLE, folic_acid DOUBLE, food_folate DOUBLE, folate_dfe DOUBLE, choline_tot DOUBLE,
    vit_b12 DOUBLE, vit_a_iu DOUBLE, vit_a_rae DOUBLE, retinol DOUBLE, alpha_carot DOUBLE, beta_carot DOUBLE,
    beta_crypt DOUBLE, lycopene DOUBLE, lut_zea DOUBLE, vit_e DOUBLE, vit_d_mcg DOUBLE, vit_d_iu DOUBLE,
    vit_k DOUBLE, fa_sat DOUBLE, fa_mono DOUBLE, fa_poly DOUBLE, cholestrl DOUBLE,
    gmwt_1 DOUBLE, gmwt_desc1 TEXT, gmwt_2 DOUBLE, gmwt_desc2 TEXT, refuse_pct DOUBLE,
    sec_tion TEXT COLLATE NOCASE
);

CREATE TABLE tblproductsdata (
    id INTEGER PRIMARY KEY,
    food_id TEXT COLLATE NOCASE,
    food_name TEXT COLLATE NOCASE,
    energy_kj DOUBLE, protein DOUBLE, fat_total DOUBLE, fat_saturated DOUBLE,
    avail_carb DOUBLE, sugars_total DOUBLE, sodium DOUBLE, weight_g DOUBLE,
    sec_tion TEXT COLLATE NOCASE
);

CREATE TABLE tblenumsdata (
    idfood TEXT COLLATE NOCASE,
    Name TEXT COLLATE NOCASE,
    section TEXT COLLATE NOCASE,
    description TEXT, products TEXT, issues TEXT, usage TEXT, intake TEXT, diet TEXT, origin TEXT, other TEXT
);

CREATE VIEW vwtbltblenumsdata AS
    SELECT idfood, Name, section, description, products, issues, usage, intake, diet, origin, other
    FROM tblenumsdata;

INSERT INTO tbl_group_displays (item_typ, item_group, item_number) VALUES
    (0, 'Dairy and Egg Products', '0100'),
    (0, 'Fruits and Fruit Juices', '0900'),
    (1, 'Egg products and dishes', '1'),
    (1, 'Fruit products and dishes', '2'),
    (1, 'Milk products and dishes', '3');

INSERT INTO tblproductsdatausa VALUES
    (1, '01001', 'BUTTER,WITH SALT', 'Butter, salted',
     15.87, 717, 0.85, 81.11, 2.11, 0.06, 0, 0.06, 24, 0.02, 2, 24, 24, 643, 0.09, 0, 0, 1,
     0, 0.005, 0.034, 0.042, 0.11, 0.003, 3, 0, 3, 3, 18.8, 0.17, 2499, 684, 671, 0, 158,
     0, 0, 0, 2.32, 0, 0, 7, 51.368, 21.021, 3.043, 215,
     5, '1 pat,  (1" sq, 1/3" high)', 14.2, '1 tbsp', 0, '0100'),
    (2, '01123', 'EGG,WHOLE,RAW,FRSH', 'Egg, whole, raw, fresh',
     76.15, 143, 12.56, 9.51, 1.06, 0.72, 0, 0.37, 56, 1.75, 12, 198, 138, 142, 1.29, 0.072, 0.028, 30.7,
     0, 0.04, 0.457, 0.075, 1.533, 0.17, 47, 0, 47, 47, 293.8, 0.89, 540, 160, 160, 0, 0,
     9, 0, 503, 1.05, 2, 82, 0.3, 3.126, 3.658, 1.911, 372,
     50, '1 large', 243, '1 cup (4.86 large eggs)', 12, '0100'),
    (3, '09003', 'APPLES,RAW,WITH SKIN', 'Apples, raw, with skin',
     85.56, 52, 0.26, 0.17, 0.19, 13.81, 2.4, 10.39, 6, 0.12, 5, 11, 107, 1, 0.04, 0.027, 0.035, 0,
     4.6, 0.017, 0.026, 0.091, 0.061, 0.041, 3, 0, 3, 3, 3.4, 0, 54, 3, 0, 0, 27,
     11, 0, 29, 0.18, 0, 0, 2.2, 0.028, 0.007, 0.051, 0,
     125, '1 cup, quartered or chopped', 182, '1 medium (3" dia)', 10, '0900');

INSERT INTO tblproductsdata (food_id, food_name, energy_kj, protein, fat_total, fat_saturated,
                             avail_carb, sugars_total, sodium, weight_g, sec_tion) VALUES
    ('X0000001', 'Egg, chicken, whole, raw', 598, 12.56, 9.51, 3.126, 0.72, 0.37, 142, 100, '1'),
    ('X0000002', 'Apple, unpeeled, raw', 218, 0.26, 0.17, 0.028, 11.41, 10.39, 1, 100, '2'),
    ('X0000003', 'Butter, salted', 3000, 0.85, 81.11, 51.368, 0.06, 0.06, 643, 100, '3');

INSERT INTO tblenumsdata VALUES
    ('E300', 'Ascorbic acid', '0', 'Vitamin C, used as an antioxidant and flour treatment agent.',
     'Fruit drinks, cured meats, bread, jams.', '-99', 'Stops cut fruit browning and fats going rancid.',
     'ADI not specified.', 'Suitable for vegetarians and vegans.', 'Made synthetically from glucose.', '-99'),
    ('E102', 'Tartrazine', '1', 'Synthetic lemon-yellow azo dye.',
     'Soft drinks, confectionery, desserts.', 'May cause intolerance, notably in aspirin-sensitive people.',
     'Yellow colour.', 'ADI 0-7.5 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.',
     'Synthetic (coal tar / petroleum derived).', '-99'),
    ('E211', 'Sodium benzoate', '2', 'Sodium salt of benzoic acid.',
     'Soft drinks, pickles, sauces, fruit juices.', 'Can form small amounts of benzene with ascorbic acid.',
     'Antimicrobial preservative in acidic foods.', 'ADI 0-5 mg/kg body weight (as benzoic acid).',
     'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E322', 'Lecithins', '3', 'Phospholipid emulsifiers.',
     'Chocolate, margarine, baked goods.', '-99', 'Emulsifier and antioxidant.', 'ADI not specified.',
     'Usually from soya or sunflower (vegan); some from egg yolk.', 'Soya beans, sunflower seeds, egg yolk.', '-99'),
    ('E330', 'Citric acid', '4', 'Acidity regulator and antioxidant synergist.',
     'Soft drinks, jams, sweets, tinned fruit.', '-99', 'Adds sourness and controls acidity.',
     'ADI not specified.', 'Suitable for vegetarians and vegans.', 'Made by fermentation (Aspergillus niger).', '-99');

COMMIT;
