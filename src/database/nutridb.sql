-- nutridb: the nutrition and food additive (E-number) database (SQLite text; the build makes
-- database/nutridb.mdb from it). Read by MainForm.31.vb and MainForm.32.vb, mostly by position after SELECT *.
-- Kept small for now: the schema the code needs and a few rows.
-- tbl_group_displays: item_typ 0 = USA groups, 1 = Australia/New Zealand groups; item_number is the
-- sec_tion value of that group's foods.
-- tblproductsdatausa: positions 0-54 as MainForm.31.vb lists them (USDA SR "abbreviated" layout, per 100 g),
-- then sec_tion. Rows after USDA National Nutrient Database for Standard Reference: ids 1-3 from SR28,
-- ids 4-12 from SR24 (as shipped in Debian's cronometer package; Vit_A_RAE = retinol + beta-carotene/12
-- + (alpha-carotene + beta-cryptoxanthin)/24, Vit_D_mcg = IU/40, folate all food folate; NULL where SR has
-- no value). cmdpopulategroups reads sec_tion 3500 while the group list is not yet bound (at start-up).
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
    (0, 'Vegetables and Vegetable Products', '1100'),
    (0, 'American Indian/Alaska Native Foods', '3500'),
    (1, 'Egg products and dishes', '1'),
    (1, 'Fruit products and dishes', '2'),
    (1, 'Milk products and dishes', '3'),
    (1, 'Vegetable products and dishes', '4');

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
     125, '1 cup, quartered or chopped', 182, '1 medium (3" dia)', 10, '0900'),
    (4, '01077', 'MILK,WHL,3.25% MILKFAT,W/ ADDED VIT D', 'Milk, whole, 3.25% milkfat, with added vitamin D',
     88.13, 61, 3.15, 3.25, 0.67, 4.8, 0, 5.05, 113, 0.03, 10, 84, 132, 43, 0.37, 0.025, 0.004, 3.7, 0, 0.046, 0.169, 0.089, 0.373, 0.036, 5, 0, 5, 5, 14.3, 0.45, 162, 46, 45, 0, 7, 0, 0, 0, 0.07, 1.275, 51, 0.3, 1.865, 0.812, 0.195, 10,
     244, '1 cup', 15, '1 tbsp', 0, '0100'),
    (5, '01009', 'CHEESE,CHEDDAR', 'Cheese, cheddar',
     36.75, 403, 24.9, 33.14, 3.93, 1.28, 0, 0.52, 721, 0.68, 28, 512, 98, 621, 3.11, 0.031, 0.01, 13.9, 0, 0.027, 0.375, 0.08, 0.413, 0.074, 18, 0, 18, 18, 16.5, 0.83, 1002, 265, 258, 0, 85, 0, 0, 0, 0.29, 0.6, 24, 2.8, 21.092, 9.391, 0.942, 105,
     132, '1 cup, diced', 244, '1 cup, melted', 0, '0100'),
    (6, '09040', 'BANANAS,RAW', 'Bananas, raw',
     74.91, 89, 1.09, 0.33, 0.82, 22.84, 2.6, 12.23, 5, 0.26, 27, 22, 358, 1, 0.15, 0.078, 0.27, 1, 8.7, 0.031, 0.073, 0.665, 0.334, 0.367, 20, 0, 20, 20, 9.8, 0, 64, 3, 0, 25, 26, 0, 0, 22, 0.1, 0, 0, 0.5, 0.112, 0.032, 0.073, 0,
     225, '1 cup, mashed', 150, '1 cup, sliced', 36, '0900'),
    (7, '09200', 'ORANGES,RAW,ALL COMM VAR', 'Oranges, raw, all commercial varieties',
     86.75, 47, 0.94, 0.12, 0.44, 11.75, 2.4, 9.35, 40, 0.1, 10, 14, 181, 0, 0.07, 0.045, 0.025, 0.5, 53.2, 0.087, 0.04, 0.282, 0.25, 0.06, 30, 0, 30, 30, 8.4, 0, 225, 11, 0, 11, 71, 116, 0, 129, 0.18, 0, 0, 0, 0.015, 0.023, 0.025, 0,
     180, '1 cup, sections', 184, '1 large (3-1/16" dia)', 27, '0900'),
    (8, '11124', 'CARROTS,RAW', 'Carrots, raw',
     88.29, 41, 0.93, 0.24, 0.97, 9.58, 2.8, 4.74, 33, 0.3, 12, 35, 320, 69, 0.24, 0.045, 0.143, 0.1, 5.9, 0.066, 0.058, 0.983, 0.273, 0.138, 19, 0, 19, 19, 8.8, 0, 16706, 835, 0, 3477, 8285, 0, 1, 256, 0.66, 0, 0, 13.2, 0.037, 0.014, 0.117, 0,
     128, '1 cup chopped', 110, '1 cup grated', 11, '1100'),
    (9, '11090', 'BROCCOLI,RAW', 'Broccoli, raw',
     89.3, 34, 2.82, 0.37, 0.87, 6.64, 2.6, 1.7, 47, 0.73, 21, 66, 316, 33, 0.41, 0.049, 0.21, 2.5, 89.2, 0.071, 0.117, 0.639, 0.573, 0.175, 63, 0, 63, 63, 18.7, 0, 623, 31, 0, 25, 361, 1, 0, 1403, 0.78, 0, 0, 101.6, 0.039, 0.011, 0.038, 0,
     91, '1 cup chopped', 608, '1 bunch', 39, '1100'),
    (10, '35204', 'CHOKECHERRIES,RAW,PITTED (NORTHERN PLAINS INDIANS)', 'Chokecherries, raw, pitted (Northern Plains Indians)',
     60.72, 162, 3.04, 1.69, 0.93, 33.62, 20, 9.37, 60, 0.69, 27, 67, 379, 5, 0.33, 0.186, 0.417, NULL, 5.5, 0.034, 0.173, 0.628, 0.398, 0.198, 2, 0, 2, 2, 10.7, NULL, 168, NULL, NULL, 2, 90, 19, 0, 347, 0.35, NULL, NULL, 21.1, NULL, NULL, NULL, NULL,
     154, '1 cup', NULL, NULL, NULL, '3500'),
    (11, '35202', 'RASPBERRIES,WILD (NORTHERN PLAINS INDIANS)', 'Raspberries, wild (Northern Plains Indians)',
     84.48, 62, 1.12, 0.28, 0.28, 13.85, 7.5, 5.54, 36, 0.64, 26, 41, 175, 4, 0.47, 0.097, 0.368, NULL, 26.4, 0.018, 0.08, 1.03, 0.3, 0.104, 5, 0, 5, 5, 9.5, NULL, 50, NULL, NULL, 2, 13, 31, 0, 130, 0.57, NULL, NULL, 6.6, NULL, NULL, NULL, NULL,
     130, '1 cup', NULL, NULL, NULL, '3500'),
    (12, '35207', 'PINON NUTS,RSTD (NAVAJO)', 'Pinon Nuts, roasted (Navajo)',
     5, 541, 7.41, 34.08, 2.45, 51.06, 43.4, NULL, 18, 3.53, 152, 345, 458, 310, 2.89, 0.654, 1.74, NULL, 0, 0.212, 0.222, 1.63, 0.791, 0.116, 7, 0, 7, 7, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, 11.3, NULL, NULL, NULL, 3.21, 15.57, 14.42, NULL,
     NULL, NULL, NULL, NULL, NULL, '3500');


INSERT INTO tblproductsdata (food_id, food_name, energy_kj, protein, fat_total, fat_saturated,
                             avail_carb, sugars_total, sodium, weight_g, sec_tion) VALUES
    ('X0000001', 'Egg, chicken, whole, raw', 598, 12.56, 9.51, 3.126, 0.72, 0.37, 142, 100, '1'),
    ('X0000002', 'Apple, unpeeled, raw', 218, 0.26, 0.17, 0.028, 11.41, 10.39, 1, 100, '2'),
    ('X0000003', 'Butter, salted', 3000, 0.85, 81.11, 51.368, 0.06, 0.06, 643, 100, '3'),
    ('X0000004', 'Milk, whole, 3.25% milkfat, with added vitamin D', 255, 3.15, 3.25, 1.865, 4.8, 5.05, 43, 100, '3'),
    ('X0000005', 'Cheese, cheddar', 1686, 24.9, 33.14, 21.092, 1.28, 0.52, 621, 100, '3'),
    ('X0000006', 'Bananas, raw', 372, 1.09, 0.33, 0.112, 20.24, 12.23, 1, 100, '2'),
    ('X0000007', 'Oranges, raw, all commercial varieties', 197, 0.94, 0.12, 0.015, 9.35, 9.35, 0, 100, '2'),
    ('X0000008', 'Carrots, raw', 172, 0.93, 0.24, 0.037, 6.78, 4.74, 69, 100, '4'),
    ('X0000009', 'Broccoli, raw', 142, 2.82, 0.37, 0.039, 4.04, 1.7, 33, 100, '4');


INSERT INTO tblenumsdata VALUES
    ('E306', 'Tocopherol-rich extract', '0', 'Natural vitamin E (mixed tocopherols) concentrated from vegetable oils.',
     'Vegetable oils, margarine, soups, cereals.', '-99', 'Slows the oxidation of fats and oils.',
     'ADI not specified.', 'Suitable for vegetarians and vegans.', 'Distilled from soya, sunflower or other vegetable oils.', '-99'),
    ('E310', 'Propyl gallate', '0', 'Propyl ester of gallic acid.',
     'Vegetable oils, chewing gum, snack foods.', 'May cause skin sensitisation in some people.',
     'Antioxidant for fats and oils, often with BHA and BHT.', 'ADI 0.5 mg/kg body weight (EFSA).',
     'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E320', 'Butylated hydroxyanisole (BHA)', '0', 'Synthetic phenolic antioxidant.',
     'Chewing gum, dehydrated potatoes, fats and oils.', 'Not permitted in foods for infants and young children.',
     'Keeps fats from going rancid.', 'ADI 1 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.',
     'Synthetic (petroleum derived).', '-99'),
    ('E321', 'Butylated hydroxytoluene (BHT)', '0', 'Synthetic phenolic antioxidant.',
     'Chewing gum, fats and oils, breakfast cereal packaging.', 'Not permitted in foods for infants and young children.',
     'Keeps fats from going rancid.', 'ADI 0.25 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.',
     'Synthetic (petroleum derived).', '-99'),
    ('E300', 'Ascorbic acid', '0', 'Vitamin C, used as an antioxidant and flour treatment agent.',
     'Fruit drinks, cured meats, bread, jams.', '-99', 'Stops cut fruit browning and fats going rancid.',
     'ADI not specified.', 'Suitable for vegetarians and vegans.', 'Made synthetically from glucose.', '-99'),
    ('E100', 'Curcumin', '1', 'Orange-yellow colour, the main colouring substance of turmeric.',
     'Curry powder, cheese, margarine, sweets, mustard.', '-99', 'Yellow colour.', 'ADI 3 mg/kg body weight (EFSA).',
     'Suitable for vegetarians and vegans.', 'Extracted from the root of turmeric (Curcuma longa).', '-99'),
    ('E120', 'Cochineal, carminic acid, carmines', '1', 'Red colour from the dried bodies of cochineal insects.',
     'Yoghurts, sweets, drinks, meat products.', 'Rare allergic reactions.', 'Red to pink colour.',
     'ADI 5 mg/kg body weight (as carmine, JECFA).', 'Not suitable for vegetarians or vegans.',
     'Female Dactylopius coccus insects.', '-99'),
    ('E129', 'Allura red AC', '1', 'Synthetic red azo dye.',
     'Soft drinks, sweets, desserts.', 'Foods containing it must carry the EU warning on activity and attention in children.',
     'Red colour.', 'ADI 7 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.', 'Synthetic (petroleum derived).', '-99'),
    ('E160a', 'Carotenes', '1', 'Yellow to orange pigments, mainly beta-carotene (provitamin A).',
     'Margarine, butter, drinks, cheese, desserts.', '-99', 'Yellow to orange colour.', '-99',
     'Suitable for vegetarians and vegans.', 'Synthetic, or from carrots, palm oil or algae.', '-99'),
    ('E102', 'Tartrazine', '1', 'Synthetic lemon-yellow azo dye.',
     'Soft drinks, confectionery, desserts.', 'May cause intolerance, notably in aspirin-sensitive people.',
     'Yellow colour.', 'ADI 0-7.5 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.',
     'Synthetic (coal tar / petroleum derived).', '-99'),
    ('E200', 'Sorbic acid', '2', 'Unsaturated fatty acid that inhibits moulds and yeasts.',
     'Cheese, baked goods, wine, dried fruit.', 'Rare skin irritation.', 'Preservative against moulds and yeasts.',
     'Group ADI 11 mg/kg body weight with E202 (EFSA).', 'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E202', 'Potassium sorbate', '2', 'Potassium salt of sorbic acid.',
     'Cheese, wine, soft drinks, cakes.', '-99', 'Preservative against moulds and yeasts.',
     'Group ADI 11 mg/kg body weight with E200 (EFSA).', 'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E220', 'Sulphur dioxide', '2', 'Gas that dissolves in water to form sulphurous acid.',
     'Wine, dried fruit, fruit juices, sausages.', 'Can trigger asthma in sensitive people; destroys vitamin B1.',
     'Preservative and antioxidant; stops browning.', 'ADI 0.7 mg/kg body weight (as SO2).',
     'Suitable for vegetarians and vegans.', 'Made by burning sulphur.', 'Must be declared on labels above 10 mg/kg.'),
    ('E250', 'Sodium nitrite', '2', 'Curing salt.',
     'Bacon, ham, salami, cured meats.', 'Can form nitrosamines in cured meats.',
     'Protects against Clostridium botulinum and keeps the pink colour of cured meat.',
     'ADI 0.07 mg/kg body weight (as nitrite ion, EFSA).', 'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E211', 'Sodium benzoate', '2', 'Sodium salt of benzoic acid.',
     'Soft drinks, pickles, sauces, fruit juices.', 'Can form small amounts of benzene with ascorbic acid.',
     'Antimicrobial preservative in acidic foods.', 'ADI 0-5 mg/kg body weight (as benzoic acid).',
     'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E420', 'Sorbitol', '3', 'Sugar alcohol about half as sweet as sugar.',
     'Sugar-free sweets, chewing gum, diabetic foods.', 'Large amounts have a laxative effect.',
     'Sweetener and humectant.', 'ADI not specified.', 'Suitable for vegetarians and vegans.',
     'Made from glucose (maize or wheat starch).', '-99'),
    ('E471', 'Mono- and diglycerides of fatty acids', '3', 'Emulsifiers made from fats and glycerol.',
     'Bread, ice cream, margarine, cakes.', '-99', 'Emulsifier and stabiliser.', 'ADI not specified.',
     'May be of animal origin.', 'Vegetable oils or animal fats.', '-99'),
    ('E950', 'Acesulfame K', '3', 'Intense sweetener about 200 times as sweet as sugar.',
     'Soft drinks, chewing gum, table-top sweeteners.', '-99', 'Sweetener, often blended with aspartame.',
     'ADI 15 mg/kg body weight (JECFA).', 'Suitable for vegetarians and vegans.', 'Synthetic.', '-99'),
    ('E951', 'Aspartame', '3', 'Intense sweetener about 200 times as sweet as sugar; a dipeptide methyl ester.',
     'Diet soft drinks, sugar-free desserts, chewing gum.', 'Contains a source of phenylalanine: unsuitable for people with phenylketonuria.',
     'Sweetener.', 'ADI 40 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.',
     'Synthetic (from aspartic acid and phenylalanine).', '-99'),
    ('E322', 'Lecithins', '3', 'Phospholipid emulsifiers.',
     'Chocolate, margarine, baked goods.', '-99', 'Emulsifier and antioxidant.', 'ADI not specified.',
     'Usually from soya or sunflower (vegan); some from egg yolk.', 'Soya beans, sunflower seeds, egg yolk.', '-99'),
    ('E407', 'Carrageenan', '4', 'Polysaccharides extracted from red seaweeds.',
     'Dairy desserts, ice cream, processed meats.', '-99', 'Thickener, gelling agent and stabiliser.',
     'Temporary ADI 75 mg/kg body weight (EFSA).', 'Suitable for vegetarians and vegans.', 'Red seaweeds.', '-99'),
    ('E415', 'Xanthan gum', '4', 'Polysaccharide made by bacterial fermentation.',
     'Salad dressings, sauces, gluten-free baking.', '-99', 'Thickener and stabiliser.', 'ADI not specified.',
     'Suitable for vegetarians and vegans.', 'Fermentation of sugars by Xanthomonas campestris.', '-99'),
    ('E440', 'Pectins', '4', 'Polysaccharides from fruit cell walls.',
     'Jams, jellies, fruit fillings, yoghurts.', '-99', 'Gelling agent and thickener.', 'ADI not specified.',
     'Suitable for vegetarians and vegans.', 'Citrus peel and apple pomace.', '-99'),
    ('E621', 'Monosodium glutamate', '4', 'Sodium salt of glutamic acid.',
     'Savoury snacks, soups, sauces, ready meals.', 'Some people report symptoms after large amounts.',
     'Flavour enhancer.', 'Group ADI 30 mg/kg body weight (as glutamic acid, EFSA).',
     'Suitable for vegetarians and vegans.', 'Fermentation of starch, sugar beet or molasses.', '-99'),
    ('E330', 'Citric acid', '4', 'Acidity regulator and antioxidant synergist.',
     'Soft drinks, jams, sweets, tinned fruit.', '-99', 'Adds sourness and controls acidity.',
     'ADI not specified.', 'Suitable for vegetarians and vegans.', 'Made by fermentation (Aspergillus niger).', '-99');

COMMIT;
