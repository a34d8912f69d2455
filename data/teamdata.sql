-- Sample database (SQLite) for the tables and columns that Form1's queries name.
-- run.sh and the tests turn it into the file that the connection string names.
CREATE TABLE penetrating (id INT PRIMARY KEY, description TEXT);
INSERT INTO penetrating VALUES
 (1, 'Metallic Pipe'), (2, 'Plastic Pipe'), (3, 'Construction Joint'), (4, 'Cable Bundle'), (5, 'Duct');

CREATE TABLE type (id INT PRIMARY KEY, Description TEXT);
INSERT INTO type VALUES (3, 'Floor'), (4, 'Wall');

-- Names for the sub-type and the deeper levels (level4_id .. level7_id of Map).
CREATE TABLE SubType (id INT PRIMARY KEY, subType TEXT);
INSERT INTO SubType VALUES
 (1, 'Insulated'), (2, 'Uninsulated'), (7, 'Concrete'), (8, 'Gypsum board'),
 (15, '1 Hour'), (19, '2 Hours'), (30, 'All ratings'), (31, 'With L rating');

-- Each row is one path of the System Selection Guide; a system's code joins the ids of its path.
CREATE TABLE Map (penetrating_id INT, type_id INT, subtype_id INT, level4_id INT, level5_id INT, level6_id INT, level7_id INT);
INSERT INTO Map VALUES
 (1, 3, 7, 2, 15, 30, NULL),
 (1, 3, 8, 2, 15, 30, NULL),
 (1, 4, 7, 2, 15, 30, NULL),
 (1, 4, 8, 1, 15, 30, NULL),
 (1, 4, 8, 2, 15, 30, NULL),
 (1, 4, 8, 2, 15, 31, NULL),
 (1, 4, 8, 2, 19, 30, NULL),
 (2, 3, 7, NULL, NULL, NULL, NULL),
 (2, 4, 8, NULL, NULL, NULL, NULL),
 (3, 3, 30, NULL, NULL, NULL, NULL),
 (4, 4, 8, NULL, NULL, NULL, NULL),
 (5, 3, 7, NULL, NULL, NULL, NULL),
 (5, 4, 7, NULL, NULL, NULL, NULL);

-- Product 1 stands for "no second product". document: 'name.pdf#name.pdf#'; safety: the MSDS file.
CREATE TABLE Product (id INT PRIMARY KEY, Product TEXT, document TEXT, safety TEXT);
INSERT INTO Product VALUES
 (1, 'None', NULL, NULL),
 (2, 'RL Intumescent Sealant', 'prod_2.pdf#prod_2.pdf#', 'msds_2.pdf'),
 (3, 'RL Wrap Strip', 'prod_3.pdf#prod_3.pdf#', 'msds_3.pdf'),
 (4, 'RL Pipe Collar', 'prod_4.pdf#prod_4.pdf#', 'msds_4.pdf'),
 (5, 'RL Silicone Sealant', 'prod_5.pdf#prod_5.pdf#', 'msds_5.pdf'),
 (6, 'RL Firestop Mortar', 'prod_6.pdf#prod_6.pdf#', 'msds_6.pdf'),
 (7, 'RL Spray Coating', 'prod_7.pdf#prod_7.pdf#', 'msds_7.pdf');

-- Product_id 1: the system has only its second product.
CREATE TABLE Systems (id INT PRIMARY KEY, System TEXT, Product_id INT, Product2_id INT, [Pipe Size] TEXT,
 Description TEXT, Insulation TEXT, [Sealant Depth] TEXT, [Max Hole size] TEXT, [Backing Material] TEXT, Doc TEXT);
INSERT INTO Systems VALUES
 (1, 'RL-F-1001', 2, 1, 'Steel pipe up to 6 in.', 'Concrete floor', 'None', '1/2 in.', '8 in.', 'Mineral wool', 'sys_1.pdf#sys_1.pdf#'),
 (2, 'RL-F-1002', 5, 1, 'Copper pipe up to 2 in.', 'Gypsum floor-ceiling', 'None', '5/8 in.', '4 in.', 'Mineral wool', 'sys_2.pdf#sys_2.pdf#'),
 (3, 'RL-W-1001', 6, 1, 'Steel pipe up to 8 in.', 'Concrete wall', 'None', '2 in.', '12 in.', 'None', 'sys_3.pdf#sys_3.pdf#'),
 (4, 'RL-W-1002', 2, 3, 'Copper pipe up to 4 in.', 'Gypsum wall', 'Glass fiber', '5/8 in.', '7 in.', 'Mineral wool', 'sys_4.pdf#sys_4.pdf#'),
 (5, 'RL-W-1003', 5, 1, 'Steel pipe up to 4 in.', 'Gypsum wall', 'None', '5/8 in.', '6 in.', 'None', 'sys_5.pdf#sys_5.pdf#'),
 (6, 'RL-W-1004', 2, 1, 'Steel pipe up to 3 in.', 'Gypsum wall', 'None', '1 in.', '5 in.', 'Mineral wool', 'sys_6.pdf#sys_6.pdf#'),
 (7, 'RL-F-2001', 4, 2, 'PVC pipe up to 4 in.', 'Concrete floor', 'None', '1/4 in.', '6 in.', 'None', 'sys_7.pdf#sys_7.pdf#'),
 (8, 'RL-W-2001', 4, 1, 'PVC pipe up to 6 in.', 'Gypsum wall', 'None', '1/4 in.', '8 in.', 'None', 'sys_8.pdf#sys_8.pdf#'),
 (9, 'RL-J-3001', 6, 7, 'None', 'Floor joint up to 2 in. wide', 'None', '1 in.', '2 in.', 'Mineral wool', 'sys_9.pdf#sys_9.pdf#'),
 (10, 'RL-C-4001', 1, 7, 'Cables up to 2 in. bundle', 'Gypsum wall', 'None', '1/2 in.', '4 in.', 'None', 'sys_10.pdf#sys_10.pdf#');

-- Floor joint systems with no guide code, enough that one product is used by over 255 systems.
WITH RECURSIVE n(i) AS (SELECT 11 UNION ALL SELECT i + 1 FROM n WHERE i < 310)
INSERT INTO Systems (id, System, Product_id, Product2_id, Doc) SELECT i, 'RL-J-' || (3000 + i), 5, 1, 'sys_9.pdf#sys_9.pdf#' FROM n;

CREATE TABLE Systems_Code (Sustem_id INT, Code TEXT);
INSERT INTO Systems_Code VALUES
 (1, '137215'), (2, '138215'), (3, '147215'), (4, '148115'), (5, '148215'), (6, '148219'),
 (7, '237'), (8, '248'), (9, '33'), (10, '448');

-- Submittals tab: code 1 is left out of the category list.
CREATE TABLE submit_main_categories (code INT PRIMARY KEY, category TEXT);
INSERT INTO submit_main_categories VALUES (1, 'All'), (2, 'Through Penetrations'), (3, 'Joints');

-- code is what Getcode returns; main_code ties a sub-category to its main category.
CREATE TABLE submit_sub_categories (code INT, category TEXT, main_code INT);
INSERT INTO submit_sub_categories VALUES
 (1, 'Metallic Pipes', 2), (2, 'Plastic Pipes', 2), (4, 'Cables', 2), (5, 'Floor Joints', 3);

-- code: the main category's code followed by the sub-category's.
CREATE TABLE Submit_systems (code TEXT, systems INT);
INSERT INTO Submit_systems VALUES
 ('21', 1), ('21', 3), ('21', 6), ('22', 7), ('22', 8), ('22', 6), ('24', 10), ('35', 9);
INSERT INTO Submit_systems SELECT '35', id FROM Systems WHERE id > 10;

-- Volume Calculator: the types offered for a product; code is what the calculations switch on
-- (1 pipe, 2 joint, 3 column, 4 slurry wall, 5 bored piles, 6 circular main routing).
CREATE TABLE calc_type (product_id INT, code INT, name TEXT);
INSERT INTO calc_type VALUES
 (2, 1, 'Pipe'), (2, 2, 'Joint'), (2, 3, 'Column'),
 (5, 1, 'Pipe'), (5, 2, 'Joint'),
 (6, 3, 'Column'), (6, 4, 'Slurry wall'), (6, 5, 'Bored piles'),
 (7, 6, 'Circular main routing'), (7, 2, 'Joint');
