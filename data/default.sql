-- setup/default.dat: lookup tables, the default rosters and the empty templates the program copies.
BEGIN;
CREATE TABLE [USFirstName] (
  [Id] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE
);
INSERT INTO [USFirstName] VALUES (1,'Aaron');
INSERT INTO [USFirstName] VALUES (2,'Adrian');
INSERT INTO [USFirstName] VALUES (3,'Alan');
INSERT INTO [USFirstName] VALUES (4,'Albert');
INSERT INTO [USFirstName] VALUES (5,'Alex');
INSERT INTO [USFirstName] VALUES (6,'Alvin');
INSERT INTO [USFirstName] VALUES (7,'Andre');
INSERT INTO [USFirstName] VALUES (8,'Andrew');
INSERT INTO [USFirstName] VALUES (9,'Anthony');
INSERT INTO [USFirstName] VALUES (10,'Antoine');
INSERT INTO [USFirstName] VALUES (11,'Arthur');
INSERT INTO [USFirstName] VALUES (12,'Austin');
INSERT INTO [USFirstName] VALUES (13,'Barry');
INSERT INTO [USFirstName] VALUES (14,'Ben');
INSERT INTO [USFirstName] VALUES (15,'Bennett');
INSERT INTO [USFirstName] VALUES (16,'Blake');
INSERT INTO [USFirstName] VALUES (17,'Brandon');
INSERT INTO [USFirstName] VALUES (18,'Brent');
INSERT INTO [USFirstName] VALUES (19,'Brian');
INSERT INTO [USFirstName] VALUES (20,'Bruce');
INSERT INTO [USFirstName] VALUES (21,'Bryce');
INSERT INTO [USFirstName] VALUES (22,'Byron');
INSERT INTO [USFirstName] VALUES (23,'Caleb');
INSERT INTO [USFirstName] VALUES (24,'Calvin');
INSERT INTO [USFirstName] VALUES (25,'Cameron');
INSERT INTO [USFirstName] VALUES (26,'Carl');
INSERT INTO [USFirstName] VALUES (27,'Carlos');
INSERT INTO [USFirstName] VALUES (28,'Carter');
INSERT INTO [USFirstName] VALUES (29,'Cedric');
INSERT INTO [USFirstName] VALUES (30,'Chad');
INSERT INTO [USFirstName] VALUES (31,'Charles');
INSERT INTO [USFirstName] VALUES (32,'Chase');
INSERT INTO [USFirstName] VALUES (33,'Chris');
INSERT INTO [USFirstName] VALUES (34,'Clarence');
INSERT INTO [USFirstName] VALUES (35,'Clay');
INSERT INTO [USFirstName] VALUES (36,'Clifford');
INSERT INTO [USFirstName] VALUES (37,'Cody');
INSERT INTO [USFirstName] VALUES (38,'Colin');
INSERT INTO [USFirstName] VALUES (39,'Corey');
INSERT INTO [USFirstName] VALUES (40,'Craig');
INSERT INTO [USFirstName] VALUES (41,'Curtis');
INSERT INTO [USFirstName] VALUES (42,'Dale');
INSERT INTO [USFirstName] VALUES (43,'Damon');
INSERT INTO [USFirstName] VALUES (44,'Daniel');
INSERT INTO [USFirstName] VALUES (45,'Dante');
INSERT INTO [USFirstName] VALUES (46,'Darius');
INSERT INTO [USFirstName] VALUES (47,'Darnell');
INSERT INTO [USFirstName] VALUES (48,'Darren');
INSERT INTO [USFirstName] VALUES (49,'David');
INSERT INTO [USFirstName] VALUES (50,'Dean');
INSERT INTO [USFirstName] VALUES (51,'Demetrius');
INSERT INTO [USFirstName] VALUES (52,'Dennis');
INSERT INTO [USFirstName] VALUES (53,'Derek');
INSERT INTO [USFirstName] VALUES (54,'Derrick');
INSERT INTO [USFirstName] VALUES (55,'Devin');
INSERT INTO [USFirstName] VALUES (56,'Dominic');
INSERT INTO [USFirstName] VALUES (57,'Donald');
INSERT INTO [USFirstName] VALUES (58,'Donovan');
INSERT INTO [USFirstName] VALUES (59,'Douglas');
INSERT INTO [USFirstName] VALUES (60,'Duane');
INSERT INTO [USFirstName] VALUES (61,'Dwayne');
INSERT INTO [USFirstName] VALUES (62,'Dylan');
INSERT INTO [USFirstName] VALUES (63,'Earl');
INSERT INTO [USFirstName] VALUES (64,'Eddie');
INSERT INTO [USFirstName] VALUES (65,'Edward');
INSERT INTO [USFirstName] VALUES (66,'Elijah');
INSERT INTO [USFirstName] VALUES (67,'Eric');
INSERT INTO [USFirstName] VALUES (68,'Ethan');
INSERT INTO [USFirstName] VALUES (69,'Evan');
INSERT INTO [USFirstName] VALUES (70,'Felix');
INSERT INTO [USFirstName] VALUES (71,'Floyd');
INSERT INTO [USFirstName] VALUES (72,'Frank');
INSERT INTO [USFirstName] VALUES (73,'Fred');
INSERT INTO [USFirstName] VALUES (74,'Gary');
INSERT INTO [USFirstName] VALUES (75,'Gavin');
INSERT INTO [USFirstName] VALUES (76,'Gerald');
INSERT INTO [USFirstName] VALUES (77,'Glenn');
INSERT INTO [USFirstName] VALUES (78,'Gordon');
INSERT INTO [USFirstName] VALUES (79,'Grant');
INSERT INTO [USFirstName] VALUES (80,'Greg');
INSERT INTO [USFirstName] VALUES (81,'Harold');
INSERT INTO [USFirstName] VALUES (82,'Hector');
INSERT INTO [USFirstName] VALUES (83,'Henry');
INSERT INTO [USFirstName] VALUES (84,'Howard');
INSERT INTO [USFirstName] VALUES (85,'Ian');
INSERT INTO [USFirstName] VALUES (86,'Isaac');
INSERT INTO [USFirstName] VALUES (87,'Isaiah');
INSERT INTO [USFirstName] VALUES (88,'Ivan');
INSERT INTO [USFirstName] VALUES (89,'Jack');
INSERT INTO [USFirstName] VALUES (90,'Jacob');
INSERT INTO [USFirstName] VALUES (91,'Jalen');
INSERT INTO [USFirstName] VALUES (92,'Jamal');
INSERT INTO [USFirstName] VALUES (93,'James');
INSERT INTO [USFirstName] VALUES (94,'Jared');
INSERT INTO [USFirstName] VALUES (95,'Jason');
INSERT INTO [USFirstName] VALUES (96,'Jerome');
INSERT INTO [USFirstName] VALUES (97,'Jesse');
INSERT INTO [USFirstName] VALUES (98,'Joel');
INSERT INTO [USFirstName] VALUES (99,'Jonah');
INSERT INTO [USFirstName] VALUES (100,'Jordan');
INSERT INTO [USFirstName] VALUES (101,'Joseph');
INSERT INTO [USFirstName] VALUES (102,'Julian');
INSERT INTO [USFirstName] VALUES (103,'Justin');
INSERT INTO [USFirstName] VALUES (104,'Keith');
INSERT INTO [USFirstName] VALUES (105,'Kelvin');
INSERT INTO [USFirstName] VALUES (106,'Kendall');
INSERT INTO [USFirstName] VALUES (107,'Kenneth');
INSERT INTO [USFirstName] VALUES (108,'Kevin');
INSERT INTO [USFirstName] VALUES (109,'Kyle');
INSERT INTO [USFirstName] VALUES (110,'Lamar');
INSERT INTO [USFirstName] VALUES (111,'Lance');
INSERT INTO [USFirstName] VALUES (112,'Landon');
INSERT INTO [USFirstName] VALUES (113,'Larry');
INSERT INTO [USFirstName] VALUES (114,'Lawrence');
INSERT INTO [USFirstName] VALUES (115,'Leon');
INSERT INTO [USFirstName] VALUES (116,'Leonard');
INSERT INTO [USFirstName] VALUES (117,'Lewis');
INSERT INTO [USFirstName] VALUES (118,'Logan');
INSERT INTO [USFirstName] VALUES (119,'Lonnie');
INSERT INTO [USFirstName] VALUES (120,'Louis');
INSERT INTO [USFirstName] VALUES (121,'Lucas');
INSERT INTO [USFirstName] VALUES (122,'Luther');
INSERT INTO [USFirstName] VALUES (123,'Malcolm');
INSERT INTO [USFirstName] VALUES (124,'Marcus');
INSERT INTO [USFirstName] VALUES (125,'Mario');
INSERT INTO [USFirstName] VALUES (126,'Mark');
INSERT INTO [USFirstName] VALUES (127,'Marvin');
INSERT INTO [USFirstName] VALUES (128,'Mason');
INSERT INTO [USFirstName] VALUES (129,'Maurice');
INSERT INTO [USFirstName] VALUES (130,'Max');
INSERT INTO [USFirstName] VALUES (131,'Melvin');
INSERT INTO [USFirstName] VALUES (132,'Micah');
INSERT INTO [USFirstName] VALUES (133,'Michael');
INSERT INTO [USFirstName] VALUES (134,'Miles');
INSERT INTO [USFirstName] VALUES (135,'Mitchell');
INSERT INTO [USFirstName] VALUES (136,'Morgan');
INSERT INTO [USFirstName] VALUES (137,'Nathan');
INSERT INTO [USFirstName] VALUES (138,'Neil');
INSERT INTO [USFirstName] VALUES (139,'Nelson');
INSERT INTO [USFirstName] VALUES (140,'Noah');
INSERT INTO [USFirstName] VALUES (141,'Norman');
INSERT INTO [USFirstName] VALUES (142,'Oliver');
INSERT INTO [USFirstName] VALUES (143,'Omar');
INSERT INTO [USFirstName] VALUES (144,'Oscar');
INSERT INTO [USFirstName] VALUES (145,'Owen');
INSERT INTO [USFirstName] VALUES (146,'Patrick');
INSERT INTO [USFirstName] VALUES (147,'Paul');
INSERT INTO [USFirstName] VALUES (148,'Percy');
INSERT INTO [USFirstName] VALUES (149,'Perry');
INSERT INTO [USFirstName] VALUES (150,'Peter');
INSERT INTO [USFirstName] VALUES (151,'Philip');
INSERT INTO [USFirstName] VALUES (152,'Preston');
INSERT INTO [USFirstName] VALUES (153,'Quentin');
INSERT INTO [USFirstName] VALUES (154,'Quincy');
INSERT INTO [USFirstName] VALUES (155,'Ralph');
INSERT INTO [USFirstName] VALUES (156,'Randall');
INSERT INTO [USFirstName] VALUES (157,'Ray');
INSERT INTO [USFirstName] VALUES (158,'Reggie');
INSERT INTO [USFirstName] VALUES (159,'Rex');
INSERT INTO [USFirstName] VALUES (160,'Ricky');
INSERT INTO [USFirstName] VALUES (161,'Robert');
INSERT INTO [USFirstName] VALUES (162,'Rodney');
INSERT INTO [USFirstName] VALUES (163,'Roger');
INSERT INTO [USFirstName] VALUES (164,'Roland');
INSERT INTO [USFirstName] VALUES (165,'Ronald');
INSERT INTO [USFirstName] VALUES (166,'Ross');
INSERT INTO [USFirstName] VALUES (167,'Russell');
INSERT INTO [USFirstName] VALUES (168,'Ryan');
INSERT INTO [USFirstName] VALUES (169,'Samuel');
INSERT INTO [USFirstName] VALUES (170,'Scott');
INSERT INTO [USFirstName] VALUES (171,'Sean');
INSERT INTO [USFirstName] VALUES (172,'Seth');
INSERT INTO [USFirstName] VALUES (173,'Shane');
INSERT INTO [USFirstName] VALUES (174,'Shawn');
INSERT INTO [USFirstName] VALUES (175,'Simon');
INSERT INTO [USFirstName] VALUES (176,'Spencer');
INSERT INTO [USFirstName] VALUES (177,'Stanley');
INSERT INTO [USFirstName] VALUES (178,'Stefan');
INSERT INTO [USFirstName] VALUES (179,'Terrence');
INSERT INTO [USFirstName] VALUES (180,'Theo');
INSERT INTO [USFirstName] VALUES (181,'Thomas');
INSERT INTO [USFirstName] VALUES (182,'Todd');
INSERT INTO [USFirstName] VALUES (183,'Tony');
INSERT INTO [USFirstName] VALUES (184,'Travis');
INSERT INTO [USFirstName] VALUES (185,'Trevor');
INSERT INTO [USFirstName] VALUES (186,'Troy');
INSERT INTO [USFirstName] VALUES (187,'Tyler');
INSERT INTO [USFirstName] VALUES (188,'Tyrone');
INSERT INTO [USFirstName] VALUES (189,'Vernon');
INSERT INTO [USFirstName] VALUES (190,'Victor');
INSERT INTO [USFirstName] VALUES (191,'Vince');
INSERT INTO [USFirstName] VALUES (192,'Wade');
INSERT INTO [USFirstName] VALUES (193,'Walter');
INSERT INTO [USFirstName] VALUES (194,'Warren');
INSERT INTO [USFirstName] VALUES (195,'Wayne');
INSERT INTO [USFirstName] VALUES (196,'Wesley');
INSERT INTO [USFirstName] VALUES (197,'Willis');
INSERT INTO [USFirstName] VALUES (198,'Xavier');
INSERT INTO [USFirstName] VALUES (199,'Zach');
CREATE TABLE [USLastName] (
  [Id] INT DEFAULT 0,
  [LastName] TEXT COLLATE NOCASE
);
INSERT INTO [USLastName] VALUES (1,'Ashby');
INSERT INTO [USLastName] VALUES (2,'Ashcott');
INSERT INTO [USLastName] VALUES (3,'Ashford');
INSERT INTO [USLastName] VALUES (4,'Ashing');
INSERT INTO [USLastName] VALUES (5,'Ashmore');
INSERT INTO [USLastName] VALUES (6,'Ashwell');
INSERT INTO [USLastName] VALUES (7,'Ashwick');
INSERT INTO [USLastName] VALUES (8,'Ashwood');
INSERT INTO [USLastName] VALUES (9,'Blayby');
INSERT INTO [USLastName] VALUES (10,'Blayer');
INSERT INTO [USLastName] VALUES (11,'Blayfield');
INSERT INTO [USLastName] VALUES (12,'Blaylow');
INSERT INTO [USLastName] VALUES (13,'Blayman');
INSERT INTO [USLastName] VALUES (14,'Blaywick');
INSERT INTO [USLastName] VALUES (15,'Bramcott');
INSERT INTO [USLastName] VALUES (16,'Bramick');
INSERT INTO [USLastName] VALUES (17,'Bramstead');
INSERT INTO [USLastName] VALUES (18,'Bramwell');
INSERT INTO [USLastName] VALUES (19,'Brockhart');
INSERT INTO [USLastName] VALUES (20,'Brocklow');
INSERT INTO [USLastName] VALUES (21,'Brockmore');
INSERT INTO [USLastName] VALUES (22,'Brockwell');
INSERT INTO [USLastName] VALUES (23,'Caldby');
INSERT INTO [USLastName] VALUES (24,'Calder');
INSERT INTO [USLastName] VALUES (25,'Caldhart');
INSERT INTO [USLastName] VALUES (26,'Caldland');
INSERT INTO [USLastName] VALUES (27,'Caldner');
INSERT INTO [USLastName] VALUES (28,'Caldwood');
INSERT INTO [USLastName] VALUES (29,'Carrmore');
INSERT INTO [USLastName] VALUES (30,'Carrwell');
INSERT INTO [USLastName] VALUES (31,'Cranecott');
INSERT INTO [USLastName] VALUES (32,'Craneer');
INSERT INTO [USLastName] VALUES (33,'Craneland');
INSERT INTO [USLastName] VALUES (34,'Cranemore');
INSERT INTO [USLastName] VALUES (35,'Cranewood');
INSERT INTO [USLastName] VALUES (36,'Craneworth');
INSERT INTO [USLastName] VALUES (37,'Dorrers');
INSERT INTO [USLastName] VALUES (38,'Dorrland');
INSERT INTO [USLastName] VALUES (39,'Dorrwell');
INSERT INTO [USLastName] VALUES (40,'Dorrwick');
INSERT INTO [USLastName] VALUES (41,'Drayby');
INSERT INTO [USLastName] VALUES (42,'Drayworth');
INSERT INTO [USLastName] VALUES (43,'Dunham');
INSERT INTO [USLastName] VALUES (44,'Dunlow');
INSERT INTO [USLastName] VALUES (45,'Dunson');
INSERT INTO [USLastName] VALUES (46,'Dunton');
INSERT INTO [USLastName] VALUES (47,'Dunwell');
INSERT INTO [USLastName] VALUES (48,'Dunwood');
INSERT INTO [USLastName] VALUES (49,'Eldby');
INSERT INTO [USLastName] VALUES (50,'Elders');
INSERT INTO [USLastName] VALUES (51,'Eldhart');
INSERT INTO [USLastName] VALUES (52,'Elding');
INSERT INTO [USLastName] VALUES (53,'Eldley');
INSERT INTO [USLastName] VALUES (54,'Eldman');
INSERT INTO [USLastName] VALUES (55,'Eldmore');
INSERT INTO [USLastName] VALUES (56,'Eldner');
INSERT INTO [USLastName] VALUES (57,'Eldridge');
INSERT INTO [USLastName] VALUES (58,'Elmby');
INSERT INTO [USLastName] VALUES (59,'Elmford');
INSERT INTO [USLastName] VALUES (60,'Elmridge');
INSERT INTO [USLastName] VALUES (61,'Elmson');
INSERT INTO [USLastName] VALUES (62,'Elmstead');
INSERT INTO [USLastName] VALUES (63,'Fairick');
INSERT INTO [USLastName] VALUES (64,'Fairing');
INSERT INTO [USLastName] VALUES (65,'Fairland');
INSERT INTO [USLastName] VALUES (66,'Fairlow');
INSERT INTO [USLastName] VALUES (67,'Fairman');
INSERT INTO [USLastName] VALUES (68,'Fairmore');
INSERT INTO [USLastName] VALUES (69,'Fairridge');
INSERT INTO [USLastName] VALUES (70,'Fennford');
INSERT INTO [USLastName] VALUES (71,'Fennhart');
INSERT INTO [USLastName] VALUES (72,'Fennman');
INSERT INTO [USLastName] VALUES (73,'Fennmore');
INSERT INTO [USLastName] VALUES (74,'Fitchby');
INSERT INTO [USLastName] VALUES (75,'Fitchham');
INSERT INTO [USLastName] VALUES (76,'Fitchwick');
INSERT INTO [USLastName] VALUES (77,'Galeer');
INSERT INTO [USLastName] VALUES (78,'Galeford');
INSERT INTO [USLastName] VALUES (79,'Galemore');
INSERT INTO [USLastName] VALUES (80,'Garrer');
INSERT INTO [USLastName] VALUES (81,'Garrfield');
INSERT INTO [USLastName] VALUES (82,'Garrford');
INSERT INTO [USLastName] VALUES (83,'Garrley');
INSERT INTO [USLastName] VALUES (84,'Garrstead');
INSERT INTO [USLastName] VALUES (85,'Garrworth');
INSERT INTO [USLastName] VALUES (86,'Grovby');
INSERT INTO [USLastName] VALUES (87,'Grovers');
INSERT INTO [USLastName] VALUES (88,'Grovfield');
INSERT INTO [USLastName] VALUES (89,'Grovford');
INSERT INTO [USLastName] VALUES (90,'Grovick');
INSERT INTO [USLastName] VALUES (91,'Grovmore');
INSERT INTO [USLastName] VALUES (92,'Grovridge');
INSERT INTO [USLastName] VALUES (93,'Haler');
INSERT INTO [USLastName] VALUES (94,'Halfield');
INSERT INTO [USLastName] VALUES (95,'Halick');
INSERT INTO [USLastName] VALUES (96,'Hallow');
INSERT INTO [USLastName] VALUES (97,'Haskby');
INSERT INTO [USLastName] VALUES (98,'Hasker');
INSERT INTO [USLastName] VALUES (99,'Haskson');
INSERT INTO [USLastName] VALUES (100,'Haskworth');
INSERT INTO [USLastName] VALUES (101,'Holliser');
INSERT INTO [USLastName] VALUES (102,'Hollisham');
INSERT INTO [USLastName] VALUES (103,'Hollisman');
INSERT INTO [USLastName] VALUES (104,'Hollisner');
INSERT INTO [USLastName] VALUES (105,'Hollisridge');
INSERT INTO [USLastName] VALUES (106,'Hollisson');
INSERT INTO [USLastName] VALUES (107,'Hollisstead');
INSERT INTO [USLastName] VALUES (108,'Iverridge');
INSERT INTO [USLastName] VALUES (109,'Jastby');
INSERT INTO [USLastName] VALUES (110,'Jaster');
INSERT INTO [USLastName] VALUES (111,'Jasthart');
INSERT INTO [USLastName] VALUES (112,'Jastton');
INSERT INTO [USLastName] VALUES (113,'Jastwick');
INSERT INTO [USLastName] VALUES (114,'Kellcott');
INSERT INTO [USLastName] VALUES (115,'Kellman');
INSERT INTO [USLastName] VALUES (116,'Kendick');
INSERT INTO [USLastName] VALUES (117,'Kendridge');
INSERT INTO [USLastName] VALUES (118,'Kendwood');
INSERT INTO [USLastName] VALUES (119,'Kirbing');
INSERT INTO [USLastName] VALUES (120,'Kirbridge');
INSERT INTO [USLastName] VALUES (121,'Kirbson');
INSERT INTO [USLastName] VALUES (122,'Kirbton');
INSERT INTO [USLastName] VALUES (123,'Larkhart');
INSERT INTO [USLastName] VALUES (124,'Larkmore');
INSERT INTO [USLastName] VALUES (125,'Larkridge');
INSERT INTO [USLastName] VALUES (126,'Larkstead');
INSERT INTO [USLastName] VALUES (127,'Linder');
INSERT INTO [USLastName] VALUES (128,'Lindman');
INSERT INTO [USLastName] VALUES (129,'Lindridge');
INSERT INTO [USLastName] VALUES (130,'Lindton');
INSERT INTO [USLastName] VALUES (131,'Lindwood');
INSERT INTO [USLastName] VALUES (132,'Lowrford');
INSERT INTO [USLastName] VALUES (133,'Lowrick');
INSERT INTO [USLastName] VALUES (134,'Lowrley');
INSERT INTO [USLastName] VALUES (135,'Lowrner');
INSERT INTO [USLastName] VALUES (136,'Lowrridge');
INSERT INTO [USLastName] VALUES (137,'Lowrson');
INSERT INTO [USLastName] VALUES (138,'Martby');
INSERT INTO [USLastName] VALUES (139,'Marters');
INSERT INTO [USLastName] VALUES (140,'Martlow');
INSERT INTO [USLastName] VALUES (141,'Martton');
INSERT INTO [USLastName] VALUES (142,'Martworth');
INSERT INTO [USLastName] VALUES (143,'Merrers');
INSERT INTO [USLastName] VALUES (144,'Merrman');
INSERT INTO [USLastName] VALUES (145,'Merrmore');
INSERT INTO [USLastName] VALUES (146,'Merrridge');
INSERT INTO [USLastName] VALUES (147,'Merrwell');
INSERT INTO [USLastName] VALUES (148,'Morham');
INSERT INTO [USLastName] VALUES (149,'Morhart');
INSERT INTO [USLastName] VALUES (150,'Morland');
INSERT INTO [USLastName] VALUES (151,'Morner');
INSERT INTO [USLastName] VALUES (152,'Morridge');
INSERT INTO [USLastName] VALUES (153,'Morton');
INSERT INTO [USLastName] VALUES (154,'Nashfield');
INSERT INTO [USLastName] VALUES (155,'Nashford');
INSERT INTO [USLastName] VALUES (156,'Nashhart');
INSERT INTO [USLastName] VALUES (157,'Nashick');
INSERT INTO [USLastName] VALUES (158,'Nashman');
INSERT INTO [USLastName] VALUES (159,'Nashner');
INSERT INTO [USLastName] VALUES (160,'Nashridge');
INSERT INTO [USLastName] VALUES (161,'Nashson');
INSERT INTO [USLastName] VALUES (162,'Nashwell');
INSERT INTO [USLastName] VALUES (163,'Newbby');
INSERT INTO [USLastName] VALUES (164,'Newbham');
INSERT INTO [USLastName] VALUES (165,'Newbing');
INSERT INTO [USLastName] VALUES (166,'Newbman');
INSERT INTO [USLastName] VALUES (167,'Newbner');
INSERT INTO [USLastName] VALUES (168,'Newbridge');
INSERT INTO [USLastName] VALUES (169,'Newbson');
INSERT INTO [USLastName] VALUES (170,'Newbworth');
INSERT INTO [USLastName] VALUES (171,'Ortfield');
INSERT INTO [USLastName] VALUES (172,'Oswman');
INSERT INTO [USLastName] VALUES (173,'Oswton');
INSERT INTO [USLastName] VALUES (174,'Oswwood');
INSERT INTO [USLastName] VALUES (175,'Pellland');
INSERT INTO [USLastName] VALUES (176,'Pellner');
INSERT INTO [USLastName] VALUES (177,'Pellridge');
INSERT INTO [USLastName] VALUES (178,'Pennfield');
INSERT INTO [USLastName] VALUES (179,'Pennham');
INSERT INTO [USLastName] VALUES (180,'Pennlow');
INSERT INTO [USLastName] VALUES (181,'Pennman');
INSERT INTO [USLastName] VALUES (182,'Pennridge');
INSERT INTO [USLastName] VALUES (183,'Pennwell');
INSERT INTO [USLastName] VALUES (184,'Pryter');
INSERT INTO [USLastName] VALUES (185,'Prytfield');
INSERT INTO [USLastName] VALUES (186,'Prytland');
INSERT INTO [USLastName] VALUES (187,'Prytstead');
INSERT INTO [USLastName] VALUES (188,'Prytwick');
INSERT INTO [USLastName] VALUES (189,'Quillcott');
INSERT INTO [USLastName] VALUES (190,'Quillham');
INSERT INTO [USLastName] VALUES (191,'Quillley');
INSERT INTO [USLastName] VALUES (192,'Quillson');
INSERT INTO [USLastName] VALUES (193,'Quillwick');
INSERT INTO [USLastName] VALUES (194,'Radby');
INSERT INTO [USLastName] VALUES (195,'Raders');
INSERT INTO [USLastName] VALUES (196,'Radham');
INSERT INTO [USLastName] VALUES (197,'Radley');
INSERT INTO [USLastName] VALUES (198,'Radman');
INSERT INTO [USLastName] VALUES (199,'Radwood');
INSERT INTO [USLastName] VALUES (200,'Ramsers');
INSERT INTO [USLastName] VALUES (201,'Ramsfield');
INSERT INTO [USLastName] VALUES (202,'Ramsley');
INSERT INTO [USLastName] VALUES (203,'Ramsstead');
INSERT INTO [USLastName] VALUES (204,'Ramswood');
INSERT INTO [USLastName] VALUES (205,'Ramsworth');
INSERT INTO [USLastName] VALUES (206,'Rowlby');
INSERT INTO [USLastName] VALUES (207,'Rowlley');
INSERT INTO [USLastName] VALUES (208,'Rowlridge');
INSERT INTO [USLastName] VALUES (209,'Rowlton');
INSERT INTO [USLastName] VALUES (210,'Saxer');
INSERT INTO [USLastName] VALUES (211,'Saxfield');
INSERT INTO [USLastName] VALUES (212,'Saxick');
INSERT INTO [USLastName] VALUES (213,'Saxman');
INSERT INTO [USLastName] VALUES (214,'Saxmore');
INSERT INTO [USLastName] VALUES (215,'Saxridge');
INSERT INTO [USLastName] VALUES (216,'Saxton');
INSERT INTO [USLastName] VALUES (217,'Saxwick');
INSERT INTO [USLastName] VALUES (218,'Shelby');
INSERT INTO [USLastName] VALUES (219,'Shelcott');
INSERT INTO [USLastName] VALUES (220,'Stedham');
INSERT INTO [USLastName] VALUES (221,'Stedland');
INSERT INTO [USLastName] VALUES (222,'Stedridge');
INSERT INTO [USLastName] VALUES (223,'Stedwell');
INSERT INTO [USLastName] VALUES (224,'Thornby');
INSERT INTO [USLastName] VALUES (225,'Thornford');
INSERT INTO [USLastName] VALUES (226,'Thornmore');
INSERT INTO [USLastName] VALUES (227,'Trebers');
INSERT INTO [USLastName] VALUES (228,'Trebham');
INSERT INTO [USLastName] VALUES (229,'Trebner');
INSERT INTO [USLastName] VALUES (230,'Trebridge');
INSERT INTO [USLastName] VALUES (231,'Tullcott');
INSERT INTO [USLastName] VALUES (232,'Tullford');
INSERT INTO [USLastName] VALUES (233,'Tullhart');
INSERT INTO [USLastName] VALUES (234,'Tullstead');
INSERT INTO [USLastName] VALUES (235,'Ulmcott');
INSERT INTO [USLastName] VALUES (236,'Ulmick');
INSERT INTO [USLastName] VALUES (237,'Ulmland');
INSERT INTO [USLastName] VALUES (238,'Ulmridge');
INSERT INTO [USLastName] VALUES (239,'Ulmton');
INSERT INTO [USLastName] VALUES (240,'Ulmwick');
INSERT INTO [USLastName] VALUES (241,'Vander');
INSERT INTO [USLastName] VALUES (242,'Vanders');
INSERT INTO [USLastName] VALUES (243,'Vandfield');
INSERT INTO [USLastName] VALUES (244,'Vandson');
INSERT INTO [USLastName] VALUES (245,'Vandwick');
INSERT INTO [USLastName] VALUES (246,'Vicker');
INSERT INTO [USLastName] VALUES (247,'Vickers');
INSERT INTO [USLastName] VALUES (248,'Vickland');
INSERT INTO [USLastName] VALUES (249,'Vickman');
INSERT INTO [USLastName] VALUES (250,'Wendlow');
INSERT INTO [USLastName] VALUES (251,'Wendridge');
INSERT INTO [USLastName] VALUES (252,'Wendwood');
INSERT INTO [USLastName] VALUES (253,'Whiting');
INSERT INTO [USLastName] VALUES (254,'Whitridge');
INSERT INTO [USLastName] VALUES (255,'Wickby');
INSERT INTO [USLastName] VALUES (256,'Wicker');
INSERT INTO [USLastName] VALUES (257,'Wicking');
INSERT INTO [USLastName] VALUES (258,'Wickstead');
INSERT INTO [USLastName] VALUES (259,'Wickton');
INSERT INTO [USLastName] VALUES (260,'Wickwell');
CREATE TABLE [NonUSFirstName] (
  [Id] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [Country] TEXT COLLATE NOCASE
);
INSERT INTO [NonUSFirstName] VALUES (1,'Feln','Argentina');
INSERT INTO [NonUSFirstName] VALUES (2,'Juay','Argentina');
INSERT INTO [NonUSFirstName] VALUES (3,'Nicardo','Argentina');
INSERT INTO [NonUSFirstName] VALUES (4,'Rafe','Argentina');
INSERT INTO [NonUSFirstName] VALUES (5,'Ricaro','Argentina');
INSERT INTO [NonUSFirstName] VALUES (6,'Ricy','Argentina');
INSERT INTO [NonUSFirstName] VALUES (7,'Serge','Argentina');
INSERT INTO [NonUSFirstName] VALUES (8,'Sergipe','Argentina');
INSERT INTO [NonUSFirstName] VALUES (9,'Bretus','Australia');
INSERT INTO [NonUSFirstName] VALUES (10,'Coran','Australia');
INSERT INTO [NonUSFirstName] VALUES (11,'Jaichell','Australia');
INSERT INTO [NonUSFirstName] VALUES (12,'Jaius','Australia');
INSERT INTO [NonUSFirstName] VALUES (13,'Kirran','Australia');
INSERT INTO [NonUSFirstName] VALUES (14,'Lachlan','Australia');
INSERT INTO [NonUSFirstName] VALUES (15,'Lacht','Australia');
INSERT INTO [NonUSFirstName] VALUES (16,'Rileyran','Australia');
INSERT INTO [NonUSFirstName] VALUES (17,'Bruelo','Brazil');
INSERT INTO [NonUSFirstName] VALUES (18,'Bruherme','Brazil');
INSERT INTO [NonUSFirstName] VALUES (19,'Bruro','Brazil');
INSERT INTO [NonUSFirstName] VALUES (20,'Caiael','Brazil');
INSERT INTO [NonUSFirstName] VALUES (21,'Caior','Brazil');
INSERT INTO [NonUSFirstName] VALUES (22,'Tiagelo','Brazil');
INSERT INTO [NonUSFirstName] VALUES (23,'Tiago','Brazil');
INSERT INTO [NonUSFirstName] VALUES (24,'Vitelo','Brazil');
INSERT INTO [NonUSFirstName] VALUES (25,'Jailan','Canada');
INSERT INTO [NonUSFirstName] VALUES (26,'Jairan','Canada');
INSERT INTO [NonUSFirstName] VALUES (27,'Kiran','Canada');
INSERT INTO [NonUSFirstName] VALUES (28,'Mitey','Canada');
INSERT INTO [NonUSFirstName] VALUES (29,'Nathan','Canada');
INSERT INTO [NonUSFirstName] VALUES (30,'Natht','Canada');
INSERT INTO [NonUSFirstName] VALUES (31,'Rileyan','Canada');
INSERT INTO [NonUSFirstName] VALUES (32,'Rileylan','Canada');
INSERT INTO [NonUSFirstName] VALUES (33,'Haolin','China');
INSERT INTO [NonUSFirstName] VALUES (34,'Haoming','China');
INSERT INTO [NonUSFirstName] VALUES (35,'Haoyu','China');
INSERT INTO [NonUSFirstName] VALUES (36,'Junfeng','China');
INSERT INTO [NonUSFirstName] VALUES (37,'Pengjun','China');
INSERT INTO [NonUSFirstName] VALUES (38,'Penglin','China');
INSERT INTO [NonUSFirstName] VALUES (39,'Yijun','China');
INSERT INTO [NonUSFirstName] VALUES (40,'Yiming','China');
INSERT INTO [NonUSFirstName] VALUES (41,'Boromir','Croatia');
INSERT INTO [NonUSFirstName] VALUES (42,'Ludislav','Croatia');
INSERT INTO [NonUSFirstName] VALUES (43,'Radek','Croatia');
INSERT INTO [NonUSFirstName] VALUES (44,'Vedislav','Croatia');
INSERT INTO [NonUSFirstName] VALUES (45,'Vedko','Croatia');
INSERT INTO [NonUSFirstName] VALUES (46,'Velo','Croatia');
INSERT INTO [NonUSFirstName] VALUES (47,'Zoras','Croatia');
INSERT INTO [NonUSFirstName] VALUES (48,'Zorko','Croatia');
INSERT INTO [NonUSFirstName] VALUES (49,'Boraut','France');
INSERT INTO [NonUSFirstName] VALUES (50,'Florien','France');
INSERT INTO [NonUSFirstName] VALUES (51,'Gaelent','France');
INSERT INTO [NonUSFirstName] VALUES (52,'Juline','France');
INSERT INTO [NonUSFirstName] VALUES (53,'Mickaut','France');
INSERT INTO [NonUSFirstName] VALUES (54,'Mickent','France');
INSERT INTO [NonUSFirstName] VALUES (55,'Nicoien','France');
INSERT INTO [NonUSFirstName] VALUES (56,'Quentent','France');
INSERT INTO [NonUSFirstName] VALUES (57,'Bernan','Germany');
INSERT INTO [NonUSFirstName] VALUES (58,'Joran','Germany');
INSERT INTO [NonUSFirstName] VALUES (59,'Klad','Germany');
INSERT INTO [NonUSFirstName] VALUES (60,'Mattd','Germany');
INSERT INTO [NonUSFirstName] VALUES (61,'Mattgen','Germany');
INSERT INTO [NonUSFirstName] VALUES (62,'Mattkas','Germany');
INSERT INTO [NonUSFirstName] VALUES (63,'Raikas','Germany');
INSERT INTO [NonUSFirstName] VALUES (64,'Stefrik','Germany');
INSERT INTO [NonUSFirstName] VALUES (65,'Dimivros','Greece');
INSERT INTO [NonUSFirstName] VALUES (66,'Iliavros','Greece');
INSERT INTO [NonUSFirstName] VALUES (67,'Kostvros','Greece');
INSERT INTO [NonUSFirstName] VALUES (68,'Thanoas','Greece');
INSERT INTO [NonUSFirstName] VALUES (69,'Thanonis','Greece');
INSERT INTO [NonUSFirstName] VALUES (70,'Thanotris','Greece');
INSERT INTO [NonUSFirstName] VALUES (71,'Yianas','Greece');
INSERT INTO [NonUSFirstName] VALUES (72,'Yians','Greece');
INSERT INTO [NonUSFirstName] VALUES (73,'Alesea','Italy');
INSERT INTO [NonUSFirstName] VALUES (74,'Daniardo','Italy');
INSERT INTO [NonUSFirstName] VALUES (75,'Danio','Italy');
INSERT INTO [NonUSFirstName] VALUES (76,'Gianea','Italy');
INSERT INTO [NonUSFirstName] VALUES (77,'Gianele','Italy');
INSERT INTO [NonUSFirstName] VALUES (78,'Matti','Italy');
INSERT INTO [NonUSFirstName] VALUES (79,'Ricco','Italy');
INSERT INTO [NonUSFirstName] VALUES (80,'Valeea','Italy');
INSERT INTO [NonUSFirstName] VALUES (81,'Egars','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (82,'Jonunas','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (83,'Krisis','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (84,'Maras','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (85,'Rimaras','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (86,'Rimars','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (87,'Sararas','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (88,'Saris','Lithuania');
INSERT INTO [NonUSFirstName] VALUES (89,'Chinuel','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (90,'Emadike','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (91,'Femnna','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (92,'Keltunde','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (93,'Obide','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (94,'Olunna','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (95,'Tunnna','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (96,'Tunwale','Nigeria');
INSERT INTO [NonUSFirstName] VALUES (97,'Artdan','Russia');
INSERT INTO [NonUSFirstName] VALUES (98,'Dmitoslav','Russia');
INSERT INTO [NonUSFirstName] VALUES (99,'Evimir','Russia');
INSERT INTO [NonUSFirstName] VALUES (100,'Kirur','Russia');
INSERT INTO [NonUSFirstName] VALUES (101,'Timill','Russia');
INSERT INTO [NonUSFirstName] VALUES (102,'Timoslav','Russia');
INSERT INTO [NonUSFirstName] VALUES (103,'Timri','Russia');
INSERT INTO [NonUSFirstName] VALUES (104,'Yarri','Russia');
INSERT INTO [NonUSFirstName] VALUES (105,'Boras','Serbia');
INSERT INTO [NonUSFirstName] VALUES (106,'Branas','Serbia');
INSERT INTO [NonUSFirstName] VALUES (107,'Branislav','Serbia');
INSERT INTO [NonUSFirstName] VALUES (108,'Daromir','Serbia');
INSERT INTO [NonUSFirstName] VALUES (109,'Miro','Serbia');
INSERT INTO [NonUSFirstName] VALUES (110,'Radek','Serbia');
INSERT INTO [NonUSFirstName] VALUES (111,'Stanan','Serbia');
INSERT INTO [NonUSFirstName] VALUES (112,'Vedas','Serbia');
INSERT INTO [NonUSFirstName] VALUES (113,'Boromir','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (114,'Brano','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (115,'Daromir','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (116,'Dusek','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (117,'Nero','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (118,'Vedko','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (119,'Velomir','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (120,'Zorek','Slovenia');
INSERT INTO [NonUSFirstName] VALUES (121,'Juaolas','Spain');
INSERT INTO [NonUSFirstName] VALUES (122,'Niclo','Spain');
INSERT INTO [NonUSFirstName] VALUES (123,'Pabael','Spain');
INSERT INTO [NonUSFirstName] VALUES (124,'Raflo','Spain');
INSERT INTO [NonUSFirstName] VALUES (125,'Rice','Spain');
INSERT INTO [NonUSFirstName] VALUES (126,'Riclo','Spain');
INSERT INTO [NonUSFirstName] VALUES (127,'Rudardo','Spain');
INSERT INTO [NonUSFirstName] VALUES (128,'Sergn','Spain');
INSERT INTO [NonUSFirstName] VALUES (129,'Cenak','Turkey');
INSERT INTO [NonUSFirstName] VALUES (130,'Emga','Turkey');
INSERT INTO [NonUSFirstName] VALUES (131,'Emlan','Turkey');
INSERT INTO [NonUSFirstName] VALUES (132,'Kaanan','Turkey');
INSERT INTO [NonUSFirstName] VALUES (133,'Kaanem','Turkey');
INSERT INTO [NonUSFirstName] VALUES (134,'Kerlan','Turkey');
INSERT INTO [NonUSFirstName] VALUES (135,'Serlan','Turkey');
INSERT INTO [NonUSFirstName] VALUES (136,'Tolgiz','Turkey');
INSERT INTO [NonUSFirstName] VALUES (137,'Amiatan','Israel');
INSERT INTO [NonUSFirstName] VALUES (138,'Elad','Israel');
INSERT INTO [NonUSFirstName] VALUES (139,'Elon','Israel');
INSERT INTO [NonUSFirstName] VALUES (140,'Nadon','Israel');
INSERT INTO [NonUSFirstName] VALUES (141,'Talatan','Israel');
INSERT INTO [NonUSFirstName] VALUES (142,'Talon','Israel');
INSERT INTO [NonUSFirstName] VALUES (143,'Yaratan','Israel');
INSERT INTO [NonUSFirstName] VALUES (144,'Yoni','Israel');
INSERT INTO [NonUSFirstName] VALUES (145,'Arvunas','Latvia');
INSERT INTO [NonUSFirstName] VALUES (146,'Dovis','Latvia');
INSERT INTO [NonUSFirstName] VALUES (147,'Dovius','Latvia');
INSERT INTO [NonUSFirstName] VALUES (148,'Dovunas','Latvia');
INSERT INTO [NonUSFirstName] VALUES (149,'Krisius','Latvia');
INSERT INTO [NonUSFirstName] VALUES (150,'Rimius','Latvia');
INSERT INTO [NonUSFirstName] VALUES (151,'Sarunas','Latvia');
INSERT INTO [NonUSFirstName] VALUES (152,'Valtydas','Latvia');
INSERT INTO [NonUSFirstName] VALUES (153,'Alkh','Senegal');
INSERT INTO [NonUSFirstName] VALUES (154,'Alsa','Senegal');
INSERT INTO [NonUSFirstName] VALUES (155,'Ibrsa','Senegal');
INSERT INTO [NonUSFirstName] VALUES (156,'Lame','Senegal');
INSERT INTO [NonUSFirstName] VALUES (157,'Lamioune','Senegal');
INSERT INTO [NonUSFirstName] VALUES (158,'Lamkh','Senegal');
INSERT INTO [NonUSFirstName] VALUES (159,'Mammane','Senegal');
INSERT INTO [NonUSFirstName] VALUES (160,'Mamsa','Senegal');
INSERT INTO [NonUSFirstName] VALUES (161,'Cheimane','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (162,'Mambacar','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (163,'Mamioune','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (164,'Mammane','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (165,'Mousadou','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (166,'Mousbacar','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (167,'Oussa','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (168,'Papmane','Cameroon');
INSERT INTO [NonUSFirstName] VALUES (169,'Alvaro','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (170,'Felael','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (171,'Fello','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (172,'Rafardo','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (173,'Ricaro','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (174,'Ricolas','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (175,'Rudipe','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (176,'Sergio','Puerto Rico');
INSERT INTO [NonUSFirstName] VALUES (177,'Felael','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (178,'Josn','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (179,'Juaio','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (180,'Ricaro','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (181,'Riclo','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (182,'Ricolas','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (183,'Rudael','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (184,'Serglo','Dominican Republic');
INSERT INTO [NonUSFirstName] VALUES (185,'Damasz','Poland');
INSERT INTO [NonUSFirstName] VALUES (186,'Damtr','Poland');
INSERT INTO [NonUSFirstName] VALUES (187,'Grzegorz','Poland');
INSERT INTO [NonUSFirstName] VALUES (188,'Grzian','Poland');
INSERT INTO [NonUSFirstName] VALUES (189,'Maregorz','Poland');
INSERT INTO [NonUSFirstName] VALUES (190,'Piociech','Poland');
INSERT INTO [NonUSFirstName] VALUES (191,'Pioper','Poland');
INSERT INTO [NonUSFirstName] VALUES (192,'Wojciech','Poland');
INSERT INTO [NonUSFirstName] VALUES (193,'Bogri','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (194,'Dmitem','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (195,'Dmitoslav','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (196,'Kirdan','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (197,'Serdan','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (198,'Seroslav','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (199,'Timgeny','Ukraine');
INSERT INTO [NonUSFirstName] VALUES (200,'Timimir','Ukraine');
CREATE TABLE [NonUSLastName] (
  [Id] INT DEFAULT 0,
  [LastName] TEXT COLLATE NOCASE,
  [Country] TEXT COLLATE NOCASE
);
INSERT INTO [NonUSLastName] VALUES (1,'Caldales','Argentina');
INSERT INTO [NonUSLastName] VALUES (2,'Caldarro','Argentina');
INSERT INTO [NonUSLastName] VALUES (3,'Fernandez','Argentina');
INSERT INTO [NonUSLastName] VALUES (4,'Gariguez','Argentina');
INSERT INTO [NonUSLastName] VALUES (5,'Moreron','Argentina');
INSERT INTO [NonUSLastName] VALUES (6,'Navandez','Argentina');
INSERT INTO [NonUSLastName] VALUES (7,'Ortandez','Argentina');
INSERT INTO [NonUSLastName] VALUES (8,'Velarro','Argentina');
INSERT INTO [NonUSLastName] VALUES (9,'Crancott','Australia');
INSERT INTO [NonUSLastName] VALUES (10,'Hargford','Australia');
INSERT INTO [NonUSLastName] VALUES (11,'Harggrove','Australia');
INSERT INTO [NonUSLastName] VALUES (12,'Hargwell','Australia');
INSERT INTO [NonUSLastName] VALUES (13,'Huxbury','Australia');
INSERT INTO [NonUSLastName] VALUES (14,'Kentcott','Australia');
INSERT INTO [NonUSLastName] VALUES (15,'Whitham','Australia');
INSERT INTO [NonUSLastName] VALUES (16,'Whitwell','Australia');
INSERT INTO [NonUSLastName] VALUES (17,'Alvos','Brazil');
INSERT INTO [NonUSLastName] VALUES (18,'Alvosa','Brazil');
INSERT INTO [NonUSLastName] VALUES (19,'Cardosa','Brazil');
INSERT INTO [NonUSLastName] VALUES (20,'Costinho','Brazil');
INSERT INTO [NonUSLastName] VALUES (21,'Mouraes','Brazil');
INSERT INTO [NonUSLastName] VALUES (22,'Olivos','Brazil');
INSERT INTO [NonUSLastName] VALUES (23,'Santaes','Brazil');
INSERT INTO [NonUSLastName] VALUES (24,'Teiinho','Brazil');
INSERT INTO [NonUSLastName] VALUES (25,'Brightley','Canada');
INSERT INTO [NonUSLastName] VALUES (26,'Huxham','Canada');
INSERT INTO [NonUSLastName] VALUES (27,'Huxwell','Canada');
INSERT INTO [NonUSLastName] VALUES (28,'Kentbury','Canada');
INSERT INTO [NonUSLastName] VALUES (29,'Kentford','Canada');
INSERT INTO [NonUSLastName] VALUES (30,'Kentham','Canada');
INSERT INTO [NonUSLastName] VALUES (31,'Kentton','Canada');
INSERT INTO [NonUSLastName] VALUES (32,'Wesford','Canada');
INSERT INTO [NonUSLastName] VALUES (33,'Chen','China');
INSERT INTO [NonUSLastName] VALUES (34,'Huang','China');
INSERT INTO [NonUSLastName] VALUES (35,'Li','China');
INSERT INTO [NonUSLastName] VALUES (36,'Liu','China');
INSERT INTO [NonUSLastName] VALUES (37,'Wang','China');
INSERT INTO [NonUSLastName] VALUES (38,'Wu','China');
INSERT INTO [NonUSLastName] VALUES (39,'Yang','China');
INSERT INTO [NonUSLastName] VALUES (40,'Zhang','China');
INSERT INTO [NonUSLastName] VALUES (41,'Zhao','China');
INSERT INTO [NonUSLastName] VALUES (42,'Zhou','China');
INSERT INTO [NonUSLastName] VALUES (43,'Bogovic','Croatia');
INSERT INTO [NonUSLastName] VALUES (44,'Jelic','Croatia');
INSERT INTO [NonUSLastName] VALUES (45,'Petinic','Croatia');
INSERT INTO [NonUSLastName] VALUES (46,'Radovic','Croatia');
INSERT INTO [NonUSLastName] VALUES (47,'Vukar','Croatia');
INSERT INTO [NonUSLastName] VALUES (48,'Vukovic','Croatia');
INSERT INTO [NonUSLastName] VALUES (49,'Zelar','Croatia');
INSERT INTO [NonUSLastName] VALUES (50,'Zelic','Croatia');
INSERT INTO [NonUSLastName] VALUES (51,'Dubois','France');
INSERT INTO [NonUSLastName] VALUES (52,'Girier','France');
INSERT INTO [NonUSLastName] VALUES (53,'Lebard','France');
INSERT INTO [NonUSLastName] VALUES (54,'Lebet','France');
INSERT INTO [NonUSLastName] VALUES (55,'Marcelle','France');
INSERT INTO [NonUSLastName] VALUES (56,'Martier','France');
INSERT INTO [NonUSLastName] VALUES (57,'Roussard','France');
INSERT INTO [NonUSLastName] VALUES (58,'Rousselle','France');
INSERT INTO [NonUSLastName] VALUES (59,'Brauer','Germany');
INSERT INTO [NonUSLastName] VALUES (60,'Brauhaus','Germany');
INSERT INTO [NonUSLastName] VALUES (61,'Hoffhardt','Germany');
INSERT INTO [NonUSLastName] VALUES (62,'Kesshaus','Germany');
INSERT INTO [NonUSLastName] VALUES (63,'Linder','Germany');
INSERT INTO [NonUSLastName] VALUES (64,'Lindhardt','Germany');
INSERT INTO [NonUSLastName] VALUES (65,'Schinger','Germany');
INSERT INTO [NonUSLastName] VALUES (66,'Weinhardt','Germany');
INSERT INTO [NonUSLastName] VALUES (67,'Angegiannis','Greece');
INSERT INTO [NonUSLastName] VALUES (68,'Halkigiannis','Greece');
INSERT INTO [NonUSLastName] VALUES (69,'Halkitsis','Greece');
INSERT INTO [NonUSLastName] VALUES (70,'Karanidis','Greece');
INSERT INTO [NonUSLastName] VALUES (71,'Lykogiannis','Greece');
INSERT INTO [NonUSLastName] VALUES (72,'Lykonidis','Greece');
INSERT INTO [NonUSLastName] VALUES (73,'Zervadakis','Greece');
INSERT INTO [NonUSLastName] VALUES (74,'Zervapoulos','Greece');
INSERT INTO [NonUSLastName] VALUES (75,'Contotto','Italy');
INSERT INTO [NonUSLastName] VALUES (76,'Galletti','Italy');
INSERT INTO [NonUSLastName] VALUES (77,'Gallotto','Italy');
INSERT INTO [NonUSLastName] VALUES (78,'Lombari','Italy');
INSERT INTO [NonUSLastName] VALUES (79,'Marinelli','Italy');
INSERT INTO [NonUSLastName] VALUES (80,'Marinini','Italy');
INSERT INTO [NonUSLastName] VALUES (81,'Santari','Italy');
INSERT INTO [NonUSLastName] VALUES (82,'Vittari','Italy');
INSERT INTO [NonUSLastName] VALUES (83,'Dauietis','Lithuania');
INSERT INTO [NonUSLastName] VALUES (84,'Jonauskas','Lithuania');
INSERT INTO [NonUSLastName] VALUES (85,'Kazauskas','Lithuania');
INSERT INTO [NonUSLastName] VALUES (86,'Mackauskas','Lithuania');
INSERT INTO [NonUSLastName] VALUES (87,'Petietis','Lithuania');
INSERT INTO [NonUSLastName] VALUES (88,'Sabevicius','Lithuania');
INSERT INTO [NonUSLastName] VALUES (89,'Vaitulis','Lithuania');
INSERT INTO [NonUSLastName] VALUES (90,'Zalevicius','Lithuania');
INSERT INTO [NonUSLastName] VALUES (91,'Akilade','Nigeria');
INSERT INTO [NonUSLastName] VALUES (92,'Balnze','Nigeria');
INSERT INTO [NonUSLastName] VALUES (93,'Ilolade','Nigeria');
INSERT INTO [NonUSLastName] VALUES (94,'Nwakwo','Nigeria');
INSERT INTO [NonUSLastName] VALUES (95,'Nwayemi','Nigeria');
INSERT INTO [NonUSLastName] VALUES (96,'Obigun','Nigeria');
INSERT INTO [NonUSLastName] VALUES (97,'Obinze','Nigeria');
INSERT INTO [NonUSLastName] VALUES (98,'Olayemi','Nigeria');
INSERT INTO [NonUSLastName] VALUES (99,'Kuzev','Russia');
INSERT INTO [NonUSLastName] VALUES (100,'Polenko','Russia');
INSERT INTO [NonUSLastName] VALUES (101,'Sokov','Russia');
INSERT INTO [NonUSLastName] VALUES (102,'Tkachin','Russia');
INSERT INTO [NonUSLastName] VALUES (103,'Volev','Russia');
INSERT INTO [NonUSLastName] VALUES (104,'Voluk','Russia');
INSERT INTO [NonUSLastName] VALUES (105,'Zayev','Russia');
INSERT INTO [NonUSLastName] VALUES (106,'Zayuk','Russia');
INSERT INTO [NonUSLastName] VALUES (107,'Bogevic','Serbia');
INSERT INTO [NonUSLastName] VALUES (108,'Dranak','Serbia');
INSERT INTO [NonUSLastName] VALUES (109,'Dranar','Serbia');
INSERT INTO [NonUSLastName] VALUES (110,'Jelic','Serbia');
INSERT INTO [NonUSLastName] VALUES (111,'Jelinic','Serbia');
INSERT INTO [NonUSLastName] VALUES (112,'Jelovic','Serbia');
INSERT INTO [NonUSLastName] VALUES (113,'Marevic','Serbia');
INSERT INTO [NonUSLastName] VALUES (114,'Vukic','Serbia');
INSERT INTO [NonUSLastName] VALUES (115,'Horar','Slovenia');
INSERT INTO [NonUSLastName] VALUES (116,'Marinic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (117,'Petinic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (118,'Petovic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (119,'Stanak','Slovenia');
INSERT INTO [NonUSLastName] VALUES (120,'Stanic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (121,'Stanovic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (122,'Tesic','Slovenia');
INSERT INTO [NonUSLastName] VALUES (123,'Caldez','Spain');
INSERT INTO [NonUSLastName] VALUES (124,'Fernandez','Spain');
INSERT INTO [NonUSLastName] VALUES (125,'Ibarales','Spain');
INSERT INTO [NonUSLastName] VALUES (126,'Ibarcia','Spain');
INSERT INTO [NonUSLastName] VALUES (127,'Morcia','Spain');
INSERT INTO [NonUSLastName] VALUES (128,'Navales','Spain');
INSERT INTO [NonUSLastName] VALUES (129,'Naviguez','Spain');
INSERT INTO [NonUSLastName] VALUES (130,'Ortandez','Spain');
INSERT INTO [NonUSLastName] VALUES (131,'Arsmaz','Turkey');
INSERT INTO [NonUSLastName] VALUES (132,'Celdag','Turkey');
INSERT INTO [NonUSLastName] VALUES (133,'Demdag','Turkey');
INSERT INTO [NonUSLastName] VALUES (134,'Gurir','Turkey');
INSERT INTO [NonUSLastName] VALUES (135,'Guroglu','Turkey');
INSERT INTO [NonUSLastName] VALUES (136,'Karlan','Turkey');
INSERT INTO [NonUSLastName] VALUES (137,'Karmaz','Turkey');
INSERT INTO [NonUSLastName] VALUES (138,'Sahoglu','Turkey');
INSERT INTO [NonUSLastName] VALUES (139,'Benaham','Israel');
INSERT INTO [NonUSLastName] VALUES (140,'Beni','Israel');
INSERT INTO [NonUSLastName] VALUES (141,'Benn','Israel');
INSERT INTO [NonUSLastName] VALUES (142,'Cohean','Israel');
INSERT INTO [NonUSLastName] VALUES (143,'Golari','Israel');
INSERT INTO [NonUSLastName] VALUES (144,'Katari','Israel');
INSERT INTO [NonUSLastName] VALUES (145,'Levan','Israel');
INSERT INTO [NonUSLastName] VALUES (146,'Zami','Israel');
INSERT INTO [NonUSLastName] VALUES (147,'Balevicius','Latvia');
INSERT INTO [NonUSLastName] VALUES (148,'Ilgevicius','Latvia');
INSERT INTO [NonUSLastName] VALUES (149,'Jonins','Latvia');
INSERT INTO [NonUSLastName] VALUES (150,'Kazauskas','Latvia');
INSERT INTO [NonUSLastName] VALUES (151,'Mackauskas','Latvia');
INSERT INTO [NonUSLastName] VALUES (152,'Mackonis','Latvia');
INSERT INTO [NonUSLastName] VALUES (153,'Sabietis','Latvia');
INSERT INTO [NonUSLastName] VALUES (154,'Zalevicius','Latvia');
INSERT INTO [NonUSLastName] VALUES (155,'Baaye','Senegal');
INSERT INTO [NonUSLastName] VALUES (156,'Diopou','Senegal');
INSERT INTO [NonUSLastName] VALUES (157,'Foll','Senegal');
INSERT INTO [NonUSLastName] VALUES (158,'Guk','Senegal');
INSERT INTO [NonUSLastName] VALUES (159,'Mbeneye','Senegal');
INSERT INTO [NonUSLastName] VALUES (160,'Ndiaye','Senegal');
INSERT INTO [NonUSLastName] VALUES (161,'Ndil','Senegal');
INSERT INTO [NonUSLastName] VALUES (162,'Thiou','Senegal');
INSERT INTO [NonUSLastName] VALUES (163,'Baou','Cameroon');
INSERT INTO [NonUSLastName] VALUES (164,'Diopeye','Cameroon');
INSERT INTO [NonUSLastName] VALUES (165,'Diopl','Cameroon');
INSERT INTO [NonUSLastName] VALUES (166,'Foam','Cameroon');
INSERT INTO [NonUSLastName] VALUES (167,'Ndil','Cameroon');
INSERT INTO [NonUSLastName] VALUES (168,'Seck','Cameroon');
INSERT INTO [NonUSLastName] VALUES (169,'Secl','Cameroon');
INSERT INTO [NonUSLastName] VALUES (170,'Thil','Cameroon');
INSERT INTO [NonUSLastName] VALUES (171,'Caldandez','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (172,'Garandez','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (173,'Ibararro','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (174,'Navarro','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (175,'Ortales','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (176,'Rodrandez','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (177,'Rodreron','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (178,'Sancharro','Puerto Rico');
INSERT INTO [NonUSLastName] VALUES (179,'Caldales','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (180,'Caldcia','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (181,'Caldiz','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (182,'Fernandez','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (183,'Ibareron','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (184,'Ibariguez','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (185,'Ortez','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (186,'Rodriz','Dominican Republic');
INSERT INTO [NonUSLastName] VALUES (187,'Dabak','Poland');
INSERT INTO [NonUSLastName] VALUES (188,'Dabalski','Poland');
INSERT INTO [NonUSLastName] VALUES (189,'Dabinski','Poland');
INSERT INTO [NonUSLastName] VALUES (190,'Kaminski','Poland');
INSERT INTO [NonUSLastName] VALUES (191,'Lewak','Poland');
INSERT INTO [NonUSLastName] VALUES (192,'Nowski','Poland');
INSERT INTO [NonUSLastName] VALUES (193,'Szyminski','Poland');
INSERT INTO [NonUSLastName] VALUES (194,'Szymniewski','Poland');
INSERT INTO [NonUSLastName] VALUES (195,'Gorin','Ukraine');
INSERT INTO [NonUSLastName] VALUES (196,'Gorov','Ukraine');
INSERT INTO [NonUSLastName] VALUES (197,'Karko','Ukraine');
INSERT INTO [NonUSLastName] VALUES (198,'Karuk','Ukraine');
INSERT INTO [NonUSLastName] VALUES (199,'Kuzko','Ukraine');
INSERT INTO [NonUSLastName] VALUES (200,'Sokov','Ukraine');
INSERT INTO [NonUSLastName] VALUES (201,'Tkachov','Ukraine');
INSERT INTO [NonUSLastName] VALUES (202,'Voluk','Ukraine');
CREATE TABLE [Countries] (
  [Id] INT DEFAULT 0,
  [Country] TEXT COLLATE NOCASE,
  [Logo] TEXT COLLATE NOCASE,
  [Abbreviation] TEXT COLLATE NOCASE,
  [GenDraftPlayers] BOOLEAN DEFAULT 0,
  [NumDrafted] INT DEFAULT 0,
  [HighestDrafted] INT DEFAULT 0,
  [NumOne] INT DEFAULT 0,
  [TopFive] INT DEFAULT 0
);
INSERT INTO [Countries] VALUES (1,'USA','usa.gif','USA',0,0,0,0,0);
INSERT INTO [Countries] VALUES (2,'Argentina','argentina.gif','ARG',1,1,4,0,1);
INSERT INTO [Countries] VALUES (3,'Australia','australia.gif','AUS',1,0,0,0,0);
INSERT INTO [Countries] VALUES (4,'Brazil','brazil.gif','BRA',1,1,10,0,0);
INSERT INTO [Countries] VALUES (5,'Canada','canada.gif','CAN',1,0,0,0,0);
INSERT INTO [Countries] VALUES (6,'China','china.gif','CHN',1,2,1,1,2);
INSERT INTO [Countries] VALUES (7,'Croatia','croatia.gif','CRO',1,0,0,0,0);
INSERT INTO [Countries] VALUES (8,'France','france.gif','FRA',1,1,12,0,0);
INSERT INTO [Countries] VALUES (9,'Germany','germany.gif','GER',1,0,0,0,0);
INSERT INTO [Countries] VALUES (10,'Greece','greece.gif','GRE',1,0,0,0,0);
INSERT INTO [Countries] VALUES (11,'Italy','italy.gif','ITA',1,1,10,0,0);
INSERT INTO [Countries] VALUES (12,'Lithuania','lithuania.gif','LTU',1,1,14,0,0);
INSERT INTO [Countries] VALUES (13,'Nigeria','nigeria.gif','NGR',1,0,0,0,0);
INSERT INTO [Countries] VALUES (14,'Russia','russia.gif','RUS',1,0,0,0,0);
INSERT INTO [Countries] VALUES (15,'Serbia','serbia.gif','SRB',1,1,16,0,0);
INSERT INTO [Countries] VALUES (16,'Slovenia','slovenia.gif','SLO',1,0,0,0,0);
INSERT INTO [Countries] VALUES (17,'Spain','spain.gif','ESP',1,1,50,0,0);
INSERT INTO [Countries] VALUES (18,'Turkey','turkey.gif','TUR',1,0,0,0,0);
INSERT INTO [Countries] VALUES (19,'Israel','israel.gif','ISR',1,2,21,0,0);
INSERT INTO [Countries] VALUES (20,'Latvia','latvia.gif','LAT',1,0,0,0,0);
INSERT INTO [Countries] VALUES (21,'Senegal','senegal.gif','SEN',1,1,51,0,0);
INSERT INTO [Countries] VALUES (22,'Cameroon','cameroon.gif','CMR',1,1,7,0,0);
INSERT INTO [Countries] VALUES (23,'Puerto Rico','puertorico.gif','PUR',1,2,12,0,0);
INSERT INTO [Countries] VALUES (24,'Dominican Republic','dominicanrepublic.gif','DOM',1,0,0,0,0);
INSERT INTO [Countries] VALUES (25,'Poland','poland.gif','POL',1,1,3,0,1);
INSERT INTO [Countries] VALUES (26,'Ukraine','ukraine.gif','UKR',1,1,11,0,0);
CREATE TABLE [Colleges] (
  [Id] INT DEFAULT 0,
  [SchoolName] TEXT COLLATE NOCASE,
  [NickName] TEXT COLLATE NOCASE,
  [Abbreviation] TEXT COLLATE NOCASE,
  [Logo] TEXT COLLATE NOCASE,
  [Prestige] INT DEFAULT 0,
  [NumDrafted] INT DEFAULT 0,
  [HighestDrafted] INT DEFAULT 0,
  [NumOne] INT DEFAULT 0,
  [TopFive] INT DEFAULT 0
);
INSERT INTO [Colleges] VALUES (1,'Northern Havmore','Crimson Kestrels','NORH','college001.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (2,'Norfield University','Red Ravens','NORU','college002.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (3,'Falmore Tech','Green Ravens','FALT','college003.gif',66,0,0,0,0);
INSERT INTO [Colleges] VALUES (4,'Southern Marford','Gray Kestrels','SOUM','college004.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (5,'Central Galmont','Gray Beavers','CENG','college005.gif',10,0,0,0,0);
INSERT INTO [Colleges] VALUES (6,'Weswyn College','Silver Lynx','WESC','college006.gif',17,0,0,0,0);
INSERT INTO [Colleges] VALUES (7,'Southern Verfield','Scarlet Panthers','SOUV','college007.gif',45,0,0,0,0);
INSERT INTO [Colleges] VALUES (8,'Eastern Bramridge','Purple Rams','EASB','college008.gif',18,0,0,0,0);
INSERT INTO [Colleges] VALUES (9,'Calstone College','Blue Wolves','CALC','college009.gif',65,0,0,0,0);
INSERT INTO [Colleges] VALUES (10,'Western Lordale','Silver Otters','WESL','college010.gif',58,0,0,0,0);
INSERT INTO [Colleges] VALUES (11,'Torleigh Tech','Silver Coyotes','TORT','college011.gif',81,0,0,0,0);
INSERT INTO [Colleges] VALUES (12,'Northern Selstone','Silver Ocelots','NORS','college012.gif',68,0,0,0,0);
INSERT INTO [Colleges] VALUES (13,'Lanford State','Gold Quails','LANS','college013.gif',68,0,0,0,0);
INSERT INTO [Colleges] VALUES (14,'Verhurst University','Black Ocelots','VERU','college014.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (15,'Western Ashwood','Golden Elks','WESA','college015.gif',64,3,15,0,0);
INSERT INTO [Colleges] VALUES (16,'Oakfield State','Blue Elks','OAKS','college016.gif',50,0,0,0,0);
INSERT INTO [Colleges] VALUES (17,'Lorview Tech','Blue Otters','LORT','college017.gif',52,0,0,0,0);
INSERT INTO [Colleges] VALUES (18,'Western Fenview','Gold Owls','WESF','college018.gif',37,1,47,0,0);
INSERT INTO [Colleges] VALUES (19,'Valhaven College','Golden Herons','VALC','college019.gif',18,0,0,0,0);
INSERT INTO [Colleges] VALUES (20,'Southern Ardfield','Silver Bison','SOUA','college020.gif',14,0,0,0,0);
INSERT INTO [Colleges] VALUES (21,'Pelhurst College','Silver Otters','PELC','college021.gif',53,0,0,0,0);
INSERT INTO [Colleges] VALUES (22,'Galford Tech','Green Pikes','GALT','college022.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (23,'Southern Keswyn','Gray Moose','SOUK','college023.gif',38,0,0,0,0);
INSERT INTO [Colleges] VALUES (24,'Central Holmont','Crimson Elks','CENH','college024.gif',32,0,0,0,0);
INSERT INTO [Colleges] VALUES (25,'Southern Wilwood','Crimson Gophers','SOUW','college025.gif',39,0,0,0,0);
INSERT INTO [Colleges] VALUES (26,'Southern Dorbrook','Purple Hounds','SOUD','college026.gif',39,0,0,0,0);
INSERT INTO [Colleges] VALUES (27,'Northern Verbrook','Black Ravens','NORV','college027.gif',57,0,0,0,0);
INSERT INTO [Colleges] VALUES (28,'Eastern Glenstone','Gray Otters','EASG','college028.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (29,'Calmont State','Gray Pikes','CALS','college029.gif',44,0,0,0,0);
INSERT INTO [Colleges] VALUES (30,'Northern Yarcliff','Purple Ravens','NORY','college030.gif',46,1,53,0,0);
INSERT INTO [Colleges] VALUES (31,'Western Ardmont','Blue Yaks','WESA','college031.gif',58,0,0,0,0);
INSERT INTO [Colleges] VALUES (32,'Melwyn State','Red Moose','MELS','college032.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (33,'Selmont College','Blue Jackals','SELC','college033.gif',18,1,12,0,0);
INSERT INTO [Colleges] VALUES (34,'Northern Wesridge','Orange Foxes','NORW','college034.gif',84,1,7,0,0);
INSERT INTO [Colleges] VALUES (35,'Southern Quardale','Purple Elks','SOUQ','college035.gif',64,0,0,0,0);
INSERT INTO [Colleges] VALUES (36,'Central Roshaven','Gray Badgers','CENR','college036.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (37,'Western Bramstone','Gold Ocelots','WESB','college037.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (38,'Central Havcliff','Crimson Lynx','CENH','college038.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (39,'Dalwyn State','Scarlet Herons','DALS','college039.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (40,'Verfield State','Purple Ocelots','VERS','college040.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (41,'Central Selbrook','Green Martens','CENS','college041.gif',56,1,1,1,1);
INSERT INTO [Colleges] VALUES (42,'Cresstone Tech','Silver Yaks','CRET','college042.gif',16,0,0,0,0);
INSERT INTO [Colleges] VALUES (43,'Eastern Cormont','Green Panthers','EASC','college043.gif',62,1,18,0,0);
INSERT INTO [Colleges] VALUES (44,'Verwood University','Golden Ospreys','VERU','college044.gif',39,0,0,0,0);
INSERT INTO [Colleges] VALUES (45,'Central Normont','Blue Ospreys','CENN','college045.gif',96,1,5,0,1);
INSERT INTO [Colleges] VALUES (46,'Selfield College','Gray Vipers','SELC','college046.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (47,'Havhaven College','Green Foxes','HAVC','college047.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (48,'Falmore University','Golden Martens','FALU','college048.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (49,'Southern Belford','Gold Lynx','SOUB','college049.gif',17,0,0,0,0);
INSERT INTO [Colleges] VALUES (50,'Selbrook State','Blue Panthers','SELS','college050.gif',30,0,0,0,0);
INSERT INTO [Colleges] VALUES (51,'Faldale State','Blue Cranes','FALS','college051.gif',69,1,43,0,0);
INSERT INTO [Colleges] VALUES (52,'Northern Dorbrook','Red Herons','NORD','college052.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (53,'Calstone Tech','Orange Panthers','CALT','college053.gif',58,0,0,0,0);
INSERT INTO [Colleges] VALUES (54,'Norridge Tech','Scarlet Yaks','NORT','college054.gif',50,0,0,0,0);
INSERT INTO [Colleges] VALUES (55,'Western Norleigh','Purple Ocelots','WESN','college055.gif',12,0,0,0,0);
INSERT INTO [Colleges] VALUES (56,'Southern Quarshire','Gold Wolves','SOUQ','college056.gif',41,0,0,0,0);
INSERT INTO [Colleges] VALUES (57,'Eastern Norwood','Gray Foxes','EASN','college057.gif',49,2,9,0,0);
INSERT INTO [Colleges] VALUES (58,'Southern Wildale','Gold Pikes','SOUW','college058.gif',79,1,6,0,0);
INSERT INTO [Colleges] VALUES (59,'Central Crescliff','Silver Kestrels','CENC','college059.gif',14,0,0,0,0);
INSERT INTO [Colleges] VALUES (60,'Southern Tamleigh','Scarlet Kestrels','SOUT','college060.gif',36,0,0,0,0);
INSERT INTO [Colleges] VALUES (61,'Eastern Mardale','Scarlet Stags','EASM','college061.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (62,'Eastern Eldermore','Green Wolves','EASE','college062.gif',68,0,0,0,0);
INSERT INTO [Colleges] VALUES (63,'Belford College','Red Stags','BELC','college063.gif',53,0,0,0,0);
INSERT INTO [Colleges] VALUES (64,'Western Cormore','Scarlet Herons','WESC','college064.gif',69,1,19,0,0);
INSERT INTO [Colleges] VALUES (65,'Western Keshaven','Gold Quails','WESK','college065.gif',25,1,58,0,0);
INSERT INTO [Colleges] VALUES (66,'Southern Lormore','Orange Beavers','SOUL','college066.gif',74,0,0,0,0);
INSERT INTO [Colleges] VALUES (67,'Western Holmont','Gold Herons','WESH','college067.gif',64,0,0,0,0);
INSERT INTO [Colleges] VALUES (68,'Glenford University','Silver Bison','GLEU','college068.gif',13,0,0,0,0);
INSERT INTO [Colleges] VALUES (69,'Duncliff College','Blue Gophers','DUNC','college069.gif',25,0,0,0,0);
INSERT INTO [Colleges] VALUES (70,'Western Salshire','Golden Martens','WESS','college070.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (71,'Bramstone Tech','Scarlet Ravens','BRAT','college071.gif',53,1,52,0,0);
INSERT INTO [Colleges] VALUES (72,'Ardhaven State','Blue Wolves','ARDS','college072.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (73,'Southern Pelhurst','Purple Panthers','SOUP','college073.gif',69,1,41,0,0);
INSERT INTO [Colleges] VALUES (74,'Brywood Tech','Red Jackals','BRYT','college074.gif',84,0,0,0,0);
INSERT INTO [Colleges] VALUES (75,'Western Selfield','Red Beavers','WESS','college075.gif',11,0,0,0,0);
INSERT INTO [Colleges] VALUES (76,'Central Hardale','Black Coyotes','CENH','college076.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (77,'Cresshire College','Gray Coyotes','CREC','college077.gif',56,1,25,0,0);
INSERT INTO [Colleges] VALUES (78,'Havshire University','Black Terriers','HAVU','college078.gif',45,0,0,0,0);
INSERT INTO [Colleges] VALUES (79,'Eastern Weswyn','Gold Wolves','EASW','college079.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (80,'Holleigh Tech','Gray Ocelots','HOLT','college080.gif',73,0,0,0,0);
INSERT INTO [Colleges] VALUES (81,'Lormore State','Gray Martens','LORS','college081.gif',36,0,0,0,0);
INSERT INTO [Colleges] VALUES (82,'Salmore University','Golden Panthers','SALU','college082.gif',57,0,0,0,0);
INSERT INTO [Colleges] VALUES (83,'Lanshire University','Crimson Ravens','LANU','college083.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (84,'Selridge College','Green Gophers','SELC','college084.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (85,'Southern Corcliff','Purple Badgers','SOUC','college085.gif',80,0,0,0,0);
INSERT INTO [Colleges] VALUES (86,'Tamstone College','Purple Bison','TAMC','college086.gif',29,0,0,0,0);
INSERT INTO [Colleges] VALUES (87,'Northern Cresmont','Scarlet Gophers','NORC','college087.gif',70,0,0,0,0);
INSERT INTO [Colleges] VALUES (88,'Central Verfield','Black Ferrets','CENV','college088.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (89,'Southern Havridge','Purple Elks','SOUH','college089.gif',16,0,0,0,0);
INSERT INTO [Colleges] VALUES (90,'Central Kethurst','Scarlet Owls','CENK','college090.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (91,'Western Faldale','Golden Ospreys','WESF','college091.gif',62,1,19,0,0);
INSERT INTO [Colleges] VALUES (92,'Dormont State','Scarlet Gophers','DORS','college092.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (93,'Southern Harcliff','Golden Kestrels','SOUH','college093.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (94,'Western Galcliff','Scarlet Badgers','WESG','college094.gif',59,0,0,0,0);
INSERT INTO [Colleges] VALUES (95,'Western Belhaven','Black Badgers','WESB','college095.gif',28,1,33,0,0);
INSERT INTO [Colleges] VALUES (96,'Northern Fencliff','Crimson Martens','NORF','college096.gif',72,2,29,0,0);
INSERT INTO [Colleges] VALUES (97,'Eastern Ardstone','Red Jackals','EASA','college097.gif',65,1,3,0,1);
INSERT INTO [Colleges] VALUES (98,'Ashwood University','Golden Quails','ASHU','college098.gif',50,0,0,0,0);
INSERT INTO [Colleges] VALUES (99,'Eastern Verbrook','Golden Hounds','EASV','college099.gif',13,0,0,0,0);
INSERT INTO [Colleges] VALUES (100,'Eastern Cresmont','Red Panthers','EASC','college100.gif',54,0,0,0,0);
INSERT INTO [Colleges] VALUES (101,'Eastern Melwyn','Orange Terriers','EASM','college101.gif',32,0,0,0,0);
INSERT INTO [Colleges] VALUES (102,'Central Fenmore','Purple Beavers','CENF','college102.gif',76,0,0,0,0);
INSERT INTO [Colleges] VALUES (103,'Bramfield College','Scarlet Elks','BRAC','college103.gif',34,0,0,0,0);
INSERT INTO [Colleges] VALUES (104,'Quarwyn State','Golden Ferrets','QUAS','college104.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (105,'Brywood College','Gray Coyotes','BRYC','college105.gif',10,0,0,0,0);
INSERT INTO [Colleges] VALUES (106,'Vermore College','Purple Quails','VERC','college106.gif',11,0,0,0,0);
INSERT INTO [Colleges] VALUES (107,'Holstone State','Gold Bison','HOLS','college107.gif',52,0,0,0,0);
INSERT INTO [Colleges] VALUES (108,'Eastern Keswyn','Green Ferrets','EASK','college108.gif',31,2,13,0,0);
INSERT INTO [Colleges] VALUES (109,'Brymont College','Black Kestrels','BRYC','college109.gif',84,0,0,0,0);
INSERT INTO [Colleges] VALUES (110,'Southern Dalmont','Silver Herons','SOUD','college110.gif',50,0,0,0,0);
INSERT INTO [Colleges] VALUES (111,'Falview College','Red Ferrets','FALC','college111.gif',75,2,40,0,0);
INSERT INTO [Colleges] VALUES (112,'Bramridge Tech','Black Foxes','BRAT','college112.gif',31,0,0,0,0);
INSERT INTO [Colleges] VALUES (113,'Selmont Tech','Silver Foxes','SELT','college113.gif',55,0,0,0,0);
INSERT INTO [Colleges] VALUES (114,'Western Lormore','Blue Terriers','WESL','college114.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (115,'Northern Salridge','Silver Badgers','NORS','college115.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (116,'Quarshire University','Purple Panthers','QUAU','college116.gif',32,1,56,0,0);
INSERT INTO [Colleges] VALUES (117,'Northern Valwood','Gold Hounds','NORV','college117.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (118,'Cormont State','Gray Badgers','CORS','college118.gif',57,0,0,0,0);
INSERT INTO [Colleges] VALUES (119,'Havleigh State','Black Ferrets','HAVS','college119.gif',49,0,0,0,0);
INSERT INTO [Colleges] VALUES (120,'Harhaven State','Scarlet Ferrets','HARS','college120.gif',52,0,0,0,0);
INSERT INTO [Colleges] VALUES (121,'Northern Dalmont','Crimson Panthers','NORD','college121.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (122,'Northern Marshire','Gray Ravens','NORM','college122.gif',80,0,0,0,0);
INSERT INTO [Colleges] VALUES (123,'Southern Havhaven','Gray Ferrets','SOUH','college123.gif',16,0,0,0,0);
INSERT INTO [Colleges] VALUES (124,'Normore Tech','Blue Jackals','NORT','college124.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (125,'Havleigh Tech','Green Badgers','HAVT','college125.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (126,'Salridge Tech','Gold Martens','SALT','college126.gif',49,0,0,0,0);
INSERT INTO [Colleges] VALUES (127,'Selfield Tech','Gray Foxes','SELT','college127.gif',20,0,0,0,0);
INSERT INTO [Colleges] VALUES (128,'Eastern Wildale','Gray Quails','EASW','college128.gif',81,2,19,0,0);
INSERT INTO [Colleges] VALUES (129,'Southern Salwood','Crimson Terriers','SOUS','college129.gif',40,0,0,0,0);
INSERT INTO [Colleges] VALUES (130,'Lanshire State','Golden Stags','LANS','college130.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (131,'Western Norwood','Crimson Pikes','WESN','college131.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (132,'Weswyn Tech','Silver Ferrets','WEST','college132.gif',32,2,3,0,1);
INSERT INTO [Colleges] VALUES (133,'Kesleigh University','Silver Ospreys','KESU','college133.gif',63,1,6,0,0);
INSERT INTO [Colleges] VALUES (134,'Ravview College','Gold Hounds','RAVC','college134.gif',75,2,17,0,0);
INSERT INTO [Colleges] VALUES (135,'Eastern Ashwyn','Golden Cranes','EASA','college135.gif',30,0,0,0,0);
INSERT INTO [Colleges] VALUES (136,'Central Harview','Silver Badgers','CENH','college136.gif',51,0,0,0,0);
INSERT INTO [Colleges] VALUES (137,'Eastern Tamford','Red Terriers','EAST','college137.gif',78,0,0,0,0);
INSERT INTO [Colleges] VALUES (138,'Southern Quarwood','Crimson Owls','SOUQ','college138.gif',39,0,0,0,0);
INSERT INTO [Colleges] VALUES (139,'Central Ashmont','Silver Cranes','CENA','college139.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (140,'Southern Keshurst','Scarlet Otters','SOUK','college140.gif',65,0,0,0,0);
INSERT INTO [Colleges] VALUES (141,'Eastern Belford','Gray Jackals','EASB','college141.gif',69,1,45,0,0);
INSERT INTO [Colleges] VALUES (142,'Western Havleigh','Scarlet Wolves','WESH','college142.gif',31,0,0,0,0);
INSERT INTO [Colleges] VALUES (143,'Eastern Vermore','Orange Quails','EASV','college143.gif',67,0,0,0,0);
INSERT INTO [Colleges] VALUES (144,'Eldermont College','Golden Panthers','ELDC','college144.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (145,'Central Tambrook','Black Coyotes','CENT','college145.gif',11,0,0,0,0);
INSERT INTO [Colleges] VALUES (146,'Ravdale Tech','Silver Yaks','RAVT','college146.gif',36,0,0,0,0);
INSERT INTO [Colleges] VALUES (147,'Wesridge College','Crimson Yaks','WESC','college147.gif',51,0,0,0,0);
INSERT INTO [Colleges] VALUES (148,'Glenhurst College','Purple Kestrels','GLEC','college148.gif',95,0,0,0,0);
INSERT INTO [Colleges] VALUES (149,'Western Glenstone','Purple Herons','WESG','college149.gif',15,1,22,0,0);
INSERT INTO [Colleges] VALUES (150,'Eastern Lorview','Red Ocelots','EASL','college150.gif',48,3,1,1,1);
INSERT INTO [Colleges] VALUES (151,'Northern Oakbrook','Gray Beavers','NORO','college151.gif',45,0,0,0,0);
INSERT INTO [Colleges] VALUES (152,'Western Havridge','Golden Ocelots','WESH','college152.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (153,'Southern Glenwood','Green Terriers','SOUG','college153.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (154,'Western Glenford','Gray Panthers','WESG','college154.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (155,'Southern Havmore','Gold Otters','SOUH','college155.gif',18,1,44,0,0);
INSERT INTO [Colleges] VALUES (156,'Weshaven Tech','Golden Stags','WEST','college156.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (157,'Southern Norridge','Purple Quails','SOUN','college157.gif',10,0,0,0,0);
INSERT INTO [Colleges] VALUES (158,'Pelfield State','Silver Quails','PELS','college158.gif',53,1,2,0,1);
INSERT INTO [Colleges] VALUES (159,'Lorleigh Tech','Black Beavers','LORT','college159.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (160,'Cordale Tech','Green Gophers','CORT','college160.gif',70,0,0,0,0);
INSERT INTO [Colleges] VALUES (161,'Ravdale College','Gray Wolves','RAVC','college161.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (162,'Eastern Lanhurst','Silver Foxes','EASL','college162.gif',15,1,8,0,0);
INSERT INTO [Colleges] VALUES (163,'Central Fenbrook','Black Badgers','CENF','college163.gif',53,0,0,0,0);
INSERT INTO [Colleges] VALUES (164,'Mardale University','Crimson Ferrets','MARU','college164.gif',34,1,30,0,0);
INSERT INTO [Colleges] VALUES (165,'Central Wilmore','Crimson Pikes','CENW','college165.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (166,'Cormore State','Golden Jackals','CORS','college166.gif',61,0,0,0,0);
INSERT INTO [Colleges] VALUES (167,'Falview University','Black Cranes','FALU','college167.gif',74,0,0,0,0);
INSERT INTO [Colleges] VALUES (168,'Yarwood University','Red Otters','YARU','college168.gif',59,0,0,0,0);
INSERT INTO [Colleges] VALUES (169,'Southern Oakmore','Gray Yaks','SOUO','college169.gif',18,0,0,0,0);
INSERT INTO [Colleges] VALUES (170,'Eastern Quarshire','Crimson Cranes','EASQ','college170.gif',14,1,8,0,0);
INSERT INTO [Colleges] VALUES (171,'Southern Ravview','Gold Herons','SOUR','college171.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (172,'Dorstone College','Gold Coyotes','DORC','college172.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (173,'Northern Valhurst','Scarlet Ferrets','NORV','college173.gif',61,1,14,0,0);
INSERT INTO [Colleges] VALUES (174,'Valview Tech','Red Stags','VALT','college174.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (175,'Western Oakmont','Gold Owls','WESO','college175.gif',29,2,20,0,0);
INSERT INTO [Colleges] VALUES (176,'Eastern Brywood','Blue Ferrets','EASB','college176.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (177,'Northern Salmore','Red Otters','NORS','college177.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (178,'Western Cresmont','Black Ospreys','WESC','college178.gif',42,0,0,0,0);
INSERT INTO [Colleges] VALUES (179,'Norcliff University','Gray Jackals','NORU','college179.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (180,'Normore State','Green Ravens','NORS','college180.gif',91,0,0,0,0);
INSERT INTO [Colleges] VALUES (181,'Northern Selshire','Gold Panthers','NORS','college181.gif',90,0,0,0,0);
INSERT INTO [Colleges] VALUES (182,'Eastern Harcliff','Orange Herons','EASH','college182.gif',56,0,0,0,0);
INSERT INTO [Colleges] VALUES (183,'Western Falwyn','Crimson Bison','WESF','college183.gif',76,1,26,0,0);
INSERT INTO [Colleges] VALUES (184,'Western Melwyn','Gold Hounds','WESM','college184.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (185,'Western Normore','Golden Rams','WESN','college185.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (186,'Falford Tech','Green Terriers','FALT','college186.gif',70,0,0,0,0);
INSERT INTO [Colleges] VALUES (187,'Central Salridge','Silver Wolves','CENS','college187.gif',62,1,24,0,0);
INSERT INTO [Colleges] VALUES (188,'Daldale State','Silver Terriers','DALS','college188.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (189,'Southern Tamcliff','Green Elks','SOUT','college189.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (190,'Falview State','Silver Hounds','FALS','college190.gif',67,0,0,0,0);
INSERT INTO [Colleges] VALUES (191,'Eastern Lanford','Gray Bison','EASL','college191.gif',29,0,0,0,0);
INSERT INTO [Colleges] VALUES (192,'Havridge State','Purple Coyotes','HAVS','college192.gif',54,0,0,0,0);
INSERT INTO [Colleges] VALUES (193,'Western Lanford','Orange Ospreys','WESL','college193.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (194,'Wilridge State','Green Lynx','WILS','college194.gif',60,0,0,0,0);
INSERT INTO [Colleges] VALUES (195,'Tamleigh Tech','Silver Hounds','TAMT','college195.gif',75,1,35,0,0);
INSERT INTO [Colleges] VALUES (196,'Northern Salshire','Purple Ravens','NORS','college196.gif',24,0,0,0,0);
INSERT INTO [Colleges] VALUES (197,'Ketview University','Golden Lynx','KETU','college197.gif',54,1,18,0,0);
INSERT INTO [Colleges] VALUES (198,'Dalwyn Tech','Orange Lynx','DALT','college198.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (199,'Quardale University','Purple Coyotes','QUAU','college199.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (200,'Central Dorstone','Green Panthers','CEND','college200.gif',88,0,0,0,0);
INSERT INTO [Colleges] VALUES (201,'Yarwood College','Red Ravens','YARC','college201.gif',13,0,0,0,0);
INSERT INTO [Colleges] VALUES (202,'Wesridge Tech','Purple Ocelots','WEST','college202.gif',20,0,0,0,0);
INSERT INTO [Colleges] VALUES (203,'Western Kesleigh','Golden Bison','WESK','college203.gif',33,1,16,0,0);
INSERT INTO [Colleges] VALUES (204,'Western Dorleigh','Black Jackals','WESD','college204.gif',69,0,0,0,0);
INSERT INTO [Colleges] VALUES (205,'Central Ardfield','Purple Owls','CENA','college205.gif',29,0,0,0,0);
INSERT INTO [Colleges] VALUES (206,'Quarbrook State','Orange Ferrets','QUAS','college206.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (207,'Central Ardmont','Green Ospreys','CENA','college207.gif',67,0,0,0,0);
INSERT INTO [Colleges] VALUES (208,'Belhaven University','Black Quails','BELU','college208.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (209,'Salshire College','Scarlet Foxes','SALC','college209.gif',11,0,0,0,0);
INSERT INTO [Colleges] VALUES (210,'Glenwood State','Purple Terriers','GLES','college210.gif',26,0,0,0,0);
INSERT INTO [Colleges] VALUES (211,'Marwood College','Gold Rams','MARC','college211.gif',67,0,0,0,0);
INSERT INTO [Colleges] VALUES (212,'Central Selshire','Gold Kestrels','CENS','college212.gif',79,1,49,0,0);
INSERT INTO [Colleges] VALUES (213,'Dalmore College','Black Vipers','DALC','college213.gif',83,3,13,0,0);
INSERT INTO [Colleges] VALUES (214,'Western Cresmore','Gray Badgers','WESC','college214.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (215,'Oakbrook Tech','Gold Otters','OAKT','college215.gif',64,0,0,0,0);
INSERT INTO [Colleges] VALUES (216,'Western Yarwood','Silver Vipers','WESY','college216.gif',89,0,0,0,0);
INSERT INTO [Colleges] VALUES (217,'Western Harleigh','Silver Ospreys','WESH','college217.gif',20,0,0,0,0);
INSERT INTO [Colleges] VALUES (218,'Northern Bramfield','Black Owls','NORB','college218.gif',35,0,0,0,0);
INSERT INTO [Colleges] VALUES (219,'Ardstone College','Black Kestrels','ARDC','college219.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (220,'Lanview Tech','Gray Ravens','LANT','college220.gif',53,1,55,0,0);
INSERT INTO [Colleges] VALUES (221,'Quardale College','Purple Terriers','QUAC','college221.gif',49,0,0,0,0);
INSERT INTO [Colleges] VALUES (222,'Bramridge University','Black Pikes','BRAU','college222.gif',78,2,14,0,0);
INSERT INTO [Colleges] VALUES (223,'Western Bramcliff','Blue Coyotes','WESB','college223.gif',78,0,0,0,0);
INSERT INTO [Colleges] VALUES (224,'Southern Yarwood','Golden Rams','SOUY','college224.gif',62,0,0,0,0);
INSERT INTO [Colleges] VALUES (225,'Yarhaven State','Green Bison','YARS','college225.gif',18,0,0,0,0);
INSERT INTO [Colleges] VALUES (226,'Daldale College','Blue Cranes','DALC','college226.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (227,'Northern Harcliff','Gray Yaks','NORH','college227.gif',23,1,22,0,0);
INSERT INTO [Colleges] VALUES (228,'Southern Melwyn','Red Ospreys','SOUM','college228.gif',20,0,0,0,0);
INSERT INTO [Colleges] VALUES (229,'Southern Glenshire','Crimson Quails','SOUG','college229.gif',12,0,0,0,0);
INSERT INTO [Colleges] VALUES (230,'Southern Dorridge','Crimson Elks','SOUD','college230.gif',70,1,7,0,0);
INSERT INTO [Colleges] VALUES (231,'Lanview University','Crimson Ocelots','LANU','college231.gif',55,0,0,0,0);
INSERT INTO [Colleges] VALUES (232,'Southern Fenview','Black Ferrets','SOUF','college232.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (233,'Fenview University','Gray Ospreys','FENU','college233.gif',38,0,0,0,0);
INSERT INTO [Colleges] VALUES (234,'Wesridge State','Silver Elks','WESS','college234.gif',45,0,0,0,0);
INSERT INTO [Colleges] VALUES (235,'Southern Wesridge','Green Yaks','SOUW','college235.gif',22,0,0,0,0);
INSERT INTO [Colleges] VALUES (236,'Norcliff Tech','Blue Jackals','NORT','college236.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (237,'Eastern Verhurst','Crimson Hounds','EASV','college237.gif',38,1,54,0,0);
INSERT INTO [Colleges] VALUES (238,'Western Glenridge','Gray Kestrels','WESG','college238.gif',78,0,0,0,0);
INSERT INTO [Colleges] VALUES (239,'Southern Kethurst','Gold Martens','SOUK','college239.gif',15,0,0,0,0);
INSERT INTO [Colleges] VALUES (240,'Brammont University','Green Vipers','BRAU','college240.gif',49,1,5,0,1);
INSERT INTO [Colleges] VALUES (241,'Southern Selbrook','Golden Cranes','SOUS','college241.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (242,'Ravview State','Purple Quails','RAVS','college242.gif',14,1,21,0,0);
INSERT INTO [Colleges] VALUES (243,'Marford Tech','Silver Stags','MART','college243.gif',75,1,2,0,1);
INSERT INTO [Colleges] VALUES (244,'Glenhurst State','Golden Hounds','GLES','college244.gif',55,0,0,0,0);
INSERT INTO [Colleges] VALUES (245,'Wildale Tech','Golden Elks','WILT','college245.gif',41,0,0,0,0);
INSERT INTO [Colleges] VALUES (246,'Northern Dorshire','Silver Stags','NORD','college246.gif',76,1,11,0,0);
INSERT INTO [Colleges] VALUES (247,'Dalmont College','Black Moose','DALC','college247.gif',10,0,0,0,0);
INSERT INTO [Colleges] VALUES (248,'Ashmont Tech','Gold Terriers','ASHT','college248.gif',66,1,15,0,0);
INSERT INTO [Colleges] VALUES (249,'Western Quarwood','Scarlet Ocelots','WESQ','college249.gif',32,0,0,0,0);
INSERT INTO [Colleges] VALUES (250,'Eastern Cresmore','Golden Yaks','EASC','college250.gif',76,0,0,0,0);
INSERT INTO [Colleges] VALUES (251,'Northern Yarmore','Golden Ravens','NORY','college251.gif',36,0,0,0,0);
INSERT INTO [Colleges] VALUES (252,'Northern Calstone','Black Lynx','NORC','college252.gif',78,1,5,0,1);
INSERT INTO [Colleges] VALUES (253,'Southern Valwood','Scarlet Panthers','SOUV','college253.gif',32,0,0,0,0);
INSERT INTO [Colleges] VALUES (254,'Southern Weswyn','Crimson Foxes','SOUW','college254.gif',56,0,0,0,0);
INSERT INTO [Colleges] VALUES (255,'Southern Oakshire','Orange Ospreys','SOUO','college255.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (256,'Western Lanview','Silver Stags','WESL','college256.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (257,'Norleigh State','Gold Cranes','NORS','college257.gif',10,0,0,0,0);
INSERT INTO [Colleges] VALUES (258,'Eastern Belhaven','Black Owls','EASB','college258.gif',54,0,0,0,0);
INSERT INTO [Colleges] VALUES (259,'Northern Galmont','Silver Pikes','NORG','college259.gif',56,0,0,0,0);
INSERT INTO [Colleges] VALUES (260,'Northern Belhaven','Gray Otters','NORB','college260.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (261,'Eastern Torridge','Golden Otters','EAST','college261.gif',42,1,10,0,0);
INSERT INTO [Colleges] VALUES (262,'Ashmont State','Silver Panthers','ASHS','college262.gif',39,0,0,0,0);
INSERT INTO [Colleges] VALUES (263,'Eldermore Tech','Blue Ferrets','ELDT','college263.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (264,'Verwyn State','Red Beavers','VERS','college264.gif',36,0,0,0,0);
INSERT INTO [Colleges] VALUES (265,'Valwyn State','Golden Otters','VALS','college265.gif',40,0,0,0,0);
INSERT INTO [Colleges] VALUES (266,'Galcliff Tech','Scarlet Rams','GALT','college266.gif',47,0,0,0,0);
INSERT INTO [Colleges] VALUES (267,'Ketview Tech','Orange Terriers','KETT','college267.gif',54,0,0,0,0);
INSERT INTO [Colleges] VALUES (268,'Calcliff Tech','Black Ferrets','CALT','college268.gif',51,0,0,0,0);
INSERT INTO [Colleges] VALUES (269,'Oakfield University','Black Ferrets','OAKU','college269.gif',71,0,0,0,0);
INSERT INTO [Colleges] VALUES (270,'Cresmont State','Crimson Moose','CRES','college270.gif',37,0,0,0,0);
INSERT INTO [Colleges] VALUES (271,'Central Valwyn','Purple Hounds','CENV','college271.gif',25,0,0,0,0);
INSERT INTO [Colleges] VALUES (272,'Galmont Tech','Red Gophers','GALT','college272.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (273,'Western Wesstone','Red Terriers','WESW','college273.gif',12,1,11,0,0);
INSERT INTO [Colleges] VALUES (274,'Harcliff Tech','Purple Quails','HART','college274.gif',76,0,0,0,0);
INSERT INTO [Colleges] VALUES (275,'Central Wesview','Silver Panthers','CENW','college275.gif',80,1,9,0,0);
INSERT INTO [Colleges] VALUES (276,'Havmont College','Green Yaks','HAVC','college276.gif',28,0,0,0,0);
INSERT INTO [Colleges] VALUES (277,'Lanhaven College','Crimson Terriers','LANC','college277.gif',34,0,0,0,0);
INSERT INTO [Colleges] VALUES (278,'Dorbrook University','Purple Yaks','DORU','college278.gif',40,0,0,0,0);
INSERT INTO [Colleges] VALUES (279,'Southern Crescliff','Gray Coyotes','SOUC','college279.gif',52,0,0,0,0);
INSERT INTO [Colleges] VALUES (280,'Central Oakshire','Red Stags','CENO','college280.gif',85,0,0,0,0);
INSERT INTO [Colleges] VALUES (281,'Tamford College','Purple Ocelots','TAMC','college281.gif',48,1,4,0,1);
INSERT INTO [Colleges] VALUES (282,'Eastern Corcliff','Gray Herons','EASC','college282.gif',40,1,18,0,0);
INSERT INTO [Colleges] VALUES (283,'Central Dalwyn','Blue Foxes','CEND','college283.gif',51,0,0,0,0);
INSERT INTO [Colleges] VALUES (284,'Central Dorridge','Gold Ferrets','CEND','college284.gif',59,0,0,0,0);
INSERT INTO [Colleges] VALUES (285,'Southern Norstone','Black Wolves','SOUN','college285.gif',66,0,0,0,0);
INSERT INTO [Colleges] VALUES (286,'Ardmont College','Black Coyotes','ARDC','college286.gif',50,0,0,0,0);
INSERT INTO [Colleges] VALUES (287,'Western Wilridge','Orange Panthers','WESW','college287.gif',30,0,0,0,0);
INSERT INTO [Colleges] VALUES (288,'Northern Wilmore','Gold Yaks','NORW','college288.gif',68,0,0,0,0);
INSERT INTO [Colleges] VALUES (289,'Creshurst Tech','Silver Cranes','CRET','college289.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (290,'Southern Torridge','Crimson Ospreys','SOUT','college290.gif',72,0,0,0,0);
INSERT INTO [Colleges] VALUES (291,'Wesstone Tech','Crimson Badgers','WEST','college291.gif',56,0,0,0,0);
INSERT INTO [Colleges] VALUES (292,'Central Dunmore','Gold Owls','CEND','college292.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (293,'Ravview Tech','Black Moose','RAVT','college293.gif',69,0,0,0,0);
INSERT INTO [Colleges] VALUES (294,'Southern Falwyn','Red Coyotes','SOUF','college294.gif',46,0,0,0,0);
INSERT INTO [Colleges] VALUES (295,'Central Torridge','Purple Quails','CENT','college295.gif',95,1,4,0,1);
INSERT INTO [Colleges] VALUES (296,'Central Cresstone','Silver Bison','CENC','college296.gif',30,1,22,0,0);
INSERT INTO [Colleges] VALUES (297,'Verhurst Tech','Orange Ospreys','VERT','college297.gif',55,0,0,0,0);
INSERT INTO [Colleges] VALUES (298,'Creshurst College','Gray Quails','CREC','college298.gif',71,0,0,0,0);
INSERT INTO [Colleges] VALUES (299,'Central Bramridge','Scarlet Owls','CENB','college299.gif',70,0,0,0,0);
INSERT INTO [Colleges] VALUES (300,'Northern Holstone','Silver Wolves','NORH','college300.gif',17,1,9,0,0);
INSERT INTO [Colleges] VALUES (301,'Holmont College','Green Ferrets','HOLC','college301.gif',23,0,0,0,0);
INSERT INTO [Colleges] VALUES (302,'Corshire University','Black Martens','CORU','college302.gif',30,1,31,0,0);
INSERT INTO [Colleges] VALUES (303,'Western Selbrook','Golden Moose','WESS','college303.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (304,'Nordale College','Gold Stags','NORC','college304.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (305,'Glenridge University','Gold Owls','GLEU','college305.gif',97,2,6,0,0);
INSERT INTO [Colleges] VALUES (306,'Central Havmont','Green Elks','CENH','college306.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (307,'Western Dunmore','Crimson Wolves','WESD','college307.gif',69,1,8,0,0);
INSERT INTO [Colleges] VALUES (308,'Havridge University','Silver Yaks','HAVU','college308.gif',33,0,0,0,0);
INSERT INTO [Colleges] VALUES (309,'Eastern Lorwood','Scarlet Pikes','EASL','college309.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (310,'Eastern Holleigh','Scarlet Bison','EASH','college310.gif',67,0,0,0,0);
INSERT INTO [Colleges] VALUES (311,'Eastern Tamleigh','Silver Pikes','EAST','college311.gif',34,0,0,0,0);
INSERT INTO [Colleges] VALUES (312,'Northern Cormont','Red Ferrets','NORC','college312.gif',14,0,0,0,0);
INSERT INTO [Colleges] VALUES (313,'Fenmore University','Blue Otters','FENU','college313.gif',92,0,0,0,0);
INSERT INTO [Colleges] VALUES (314,'Northern Corcliff','Red Martens','NORC','college314.gif',14,0,0,0,0);
INSERT INTO [Colleges] VALUES (315,'Cresmore College','Crimson Kestrels','CREC','college315.gif',19,0,0,0,0);
INSERT INTO [Colleges] VALUES (316,'Central Norfield','Silver Yaks','CENN','college316.gif',43,0,0,0,0);
INSERT INTO [Colleges] VALUES (317,'Western Selford','Scarlet Stags','WESS','college317.gif',60,1,20,0,0);
INSERT INTO [Colleges] VALUES (318,'Western Tamford','Silver Foxes','WEST','college318.gif',44,0,0,0,0);
INSERT INTO [Colleges] VALUES (319,'Northern Yarfield','Silver Pikes','NORY','college319.gif',96,0,0,0,0);
INSERT INTO [Colleges] VALUES (320,'Western Torridge','Blue Ravens','WEST','college320.gif',76,0,0,0,0);
INSERT INTO [Colleges] VALUES (321,'Eastern Marford','Purple Wolves','EASM','college321.gif',40,0,0,0,0);
INSERT INTO [Colleges] VALUES (322,'Central Dorbrook','Gray Yaks','CEND','college322.gif',70,1,17,0,0);
INSERT INTO [Colleges] VALUES (323,'Lorleigh State','Black Yaks','LORS','college323.gif',61,0,0,0,0);
INSERT INTO [Colleges] VALUES (324,'Harwyn State','Black Ospreys','HARS','college324.gif',35,0,0,0,0);
INSERT INTO [Colleges] VALUES (325,'Melmore State','Golden Ferrets','MELS','college325.gif',51,1,25,0,0);
INSERT INTO [Colleges] VALUES (326,'Western Roshaven','Orange Terriers','WESR','college326.gif',59,2,13,0,0);
INSERT INTO [Colleges] VALUES (327,'Southern Ashhurst','Golden Beavers','SOUA','college327.gif',21,0,0,0,0);
INSERT INTO [Colleges] VALUES (328,'Eastern Verfield','Crimson Beavers','EASV','college328.gif',27,0,0,0,0);
INSERT INTO [Colleges] VALUES (329,'Northern Havcliff','Gray Kestrels','NORH','college329.gif',29,0,0,0,0);
INSERT INTO [Colleges] VALUES (330,'Harview Tech','Purple Pikes','HART','college330.gif',58,0,0,0,0);
INSERT INTO [Colleges] VALUES (331,'Yarfield State','Golden Ravens','YARS','college331.gif',45,0,0,0,0);
INSERT INTO [Colleges] VALUES (332,'Eastern Valview','Gray Panthers','EASV','college332.gif',55,0,0,0,0);
INSERT INTO [Colleges] VALUES (333,'Central Holfield','Golden Otters','CENH','college333.gif',12,0,0,0,0);
INSERT INTO [Colleges] VALUES (334,'Northern Lorview','Golden Stags','NORL','college334.gif',63,0,0,0,0);
INSERT INTO [Colleges] VALUES (335,'Western Daldale','Gold Terriers','WESD','college335.gif',28,0,0,0,0);
CREATE TABLE [Cities] (
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [CityPop] INT DEFAULT 0
);
INSERT INTO [Cities] VALUES (1,'Belland',4468000);
INSERT INTO [Cities] VALUES (2,'Fenridge',2247000);
INSERT INTO [Cities] VALUES (3,'Kessprings',4716000);
INSERT INTO [Cities] VALUES (4,'Pelcrest',2643000);
INSERT INTO [Cities] VALUES (5,'Oakford',3646000);
INSERT INTO [Cities] VALUES (6,'Tamport',2041000);
INSERT INTO [Cities] VALUES (7,'Marburg',5778000);
INSERT INTO [Cities] VALUES (8,'Valwater',1305000);
INSERT INTO [Cities] VALUES (9,'Norvale',6995000);
INSERT INTO [Cities] VALUES (10,'Wesfield',4252000);
INSERT INTO [Cities] VALUES (11,'Quargate',6621000);
INSERT INTO [Cities] VALUES (12,'Kesburg',5186000);
INSERT INTO [Cities] VALUES (13,'Lanmoor',2897000);
INSERT INTO [Cities] VALUES (14,'Ardwick',6266000);
INSERT INTO [Cities] VALUES (15,'Harmouth',4435000);
INSERT INTO [Cities] VALUES (16,'Pelland',3115000);
INSERT INTO [Cities] VALUES (17,'Havton',4721000);
INSERT INTO [Cities] VALUES (18,'Bryhaven',5645000);
INSERT INTO [Cities] VALUES (19,'Kesfield',2676000);
INSERT INTO [Cities] VALUES (20,'Ravmoor',4626000);
INSERT INTO [Cities] VALUES (21,'Tormoor',1075000);
INSERT INTO [Cities] VALUES (22,'Ardford',5782000);
INSERT INTO [Cities] VALUES (23,'Valton',2049000);
INSERT INTO [Cities] VALUES (24,'Brywater',2158000);
INSERT INTO [Cities] VALUES (25,'Dordale',6794000);
INSERT INTO [Cities] VALUES (26,'Caldale',4766000);
INSERT INTO [Cities] VALUES (27,'Rosvale',6013000);
INSERT INTO [Cities] VALUES (28,'Ketsprings',4088000);
INSERT INTO [Cities] VALUES (29,'Galville',2268000);
INSERT INTO [Cities] VALUES (30,'Falsprings',2093000);
INSERT INTO [Cities] VALUES (31,'Pelburg',238000);
INSERT INTO [Cities] VALUES (32,'Falhaven',613000);
INSERT INTO [Cities] VALUES (33,'Oakdale',775000);
INSERT INTO [Cities] VALUES (34,'Normouth',332000);
INSERT INTO [Cities] VALUES (35,'Havport',872000);
INSERT INTO [Cities] VALUES (36,'Calmoor',476000);
INSERT INTO [Cities] VALUES (37,'Lorton',740000);
INSERT INTO [Cities] VALUES (38,'Calcrest',672000);
INSERT INTO [Cities] VALUES (39,'Ashford',562000);
INSERT INTO [Cities] VALUES (40,'Dormoor',367000);
INSERT INTO [Cities] VALUES (41,'Fenton',237000);
INSERT INTO [Cities] VALUES (42,'Pelmouth',576000);
INSERT INTO [Cities] VALUES (43,'Holford',200000);
INSERT INTO [Cities] VALUES (44,'Lanfield',400000);
INSERT INTO [Cities] VALUES (45,'Marcrest',494000);
INSERT INTO [Cities] VALUES (46,'Ketmouth',333000);
INSERT INTO [Cities] VALUES (47,'Sarana',2436000);
INSERT INTO [Cities] VALUES (48,'Lubalia',1386000);
INSERT INTO [Cities] VALUES (49,'Tarenne',1854000);
INSERT INTO [Cities] VALUES (50,'Vesovo',1114000);
INSERT INTO [Cities] VALUES (51,'Lisana',2904000);
INSERT INTO [Cities] VALUES (52,'Mirgrad',2359000);
INSERT INTO [Cities] VALUES (53,'Treburg',1464000);
INSERT INTO [Cities] VALUES (54,'Lubenza',1907000);
INSERT INTO [Cities] VALUES (55,'Palets',2330000);
INSERT INTO [Cities] VALUES (56,'Ravino',1700000);
INSERT INTO [Cities] VALUES (57,'Vesburg',1104000);
INSERT INTO [Cities] VALUES (58,'Draice',2229000);
INSERT INTO [Cities] VALUES (59,'Novessa',2500000);
INSERT INTO [Cities] VALUES (60,'Vesijo',1967000);
INSERT INTO [Cities] VALUES (61,'Palovo',1568000);
INSERT INTO [Cities] VALUES (62,'Tarice',449000);
INSERT INTO [Cities] VALUES (63,'Treenne',2544000);
INSERT INTO [Cities] VALUES (64,'Tolburg',2755000);
INSERT INTO [Cities] VALUES (65,'Treana',1479000);
INSERT INTO [Cities] VALUES (66,'Velburg',1155000);
INSERT INTO [Cities] VALUES (67,'Palijo',1019000);
INSERT INTO [Cities] VALUES (68,'Draica',1675000);
INSERT INTO [Cities] VALUES (69,'Tarenza',2110000);
INSERT INTO [Cities] VALUES (70,'Koressa',2120000);
INSERT INTO [Cities] VALUES (71,'Lisava',1098000);
INSERT INTO [Cities] VALUES (72,'Gorburg',1667000);
INSERT INTO [Cities] VALUES (73,'Palburg',381000);
INSERT INTO [Cities] VALUES (74,'Novara',1071000);
INSERT INTO [Cities] VALUES (75,'Zelburg',942000);
INSERT INTO [Cities] VALUES (76,'Solora',646000);
INSERT INTO [Cities] VALUES (77,'Tarava',1345000);
INSERT INTO [Cities] VALUES (78,'Draijo',565000);
INSERT INTO [Cities] VALUES (79,'Tolora',2388000);
INSERT INTO [Cities] VALUES (80,'Korovo',1547000);
INSERT INTO [Cities] VALUES (81,'Tarana',1344000);
INSERT INTO [Cities] VALUES (82,'Kerets',1378000);
INSERT INTO [Cities] VALUES (83,'Treijo',1738000);
INSERT INTO [Cities] VALUES (84,'Ostica',1158000);
INSERT INTO [Cities] VALUES (85,'Novica',2847000);
INSERT INTO [Cities] VALUES (86,'Vesana',590000);
INSERT INTO [Cities] VALUES (87,'Ostana',1040000);
INSERT INTO [Cities] VALUES (88,'Solijo',433000);
INSERT INTO [Cities] VALUES (89,'Braora',257000);
INSERT INTO [Cities] VALUES (90,'Rinenza',1240000);
INSERT INTO [Cities] VALUES (91,'Marenne',1496000);
INSERT INTO [Cities] VALUES (92,'Rinessa',1681000);
INSERT INTO [Cities] VALUES (93,'Treava',687000);
INSERT INTO [Cities] VALUES (94,'Sarets',1430000);
INSERT INTO [Cities] VALUES (95,'Draessa',2868000);
INSERT INTO [Cities] VALUES (96,'Zelora',299000);
INSERT INTO [Cities] VALUES (97,'Gorets',1142000);
INSERT INTO [Cities] VALUES (98,'Marets',2820000);
INSERT INTO [Cities] VALUES (99,'Treino',1846000);
INSERT INTO [Cities] VALUES (100,'Lubgrad',1038000);
INSERT INTO [Cities] VALUES (101,'Ravica',1379000);
INSERT INTO [Cities] VALUES (102,'Marana',688000);
INSERT INTO [Cities] VALUES (103,'Dragrad',434000);
INSERT INTO [Cities] VALUES (104,'Tarovo',1549000);
INSERT INTO [Cities] VALUES (105,'Ostovo',1376000);
INSERT INTO [Cities] VALUES (106,'Zelice',1382000);
INSERT INTO [Cities] VALUES (107,'Rinara',1659000);
INSERT INTO [Cities] VALUES (108,'Ostava',617000);
INSERT INTO [Cities] VALUES (109,'Korburg',1706000);
INSERT INTO [Cities] VALUES (110,'Kerava',424000);
INSERT INTO [Cities] VALUES (111,'Lubijo',1424000);
INSERT INTO [Cities] VALUES (112,'Marica',1974000);
INSERT INTO [Cities] VALUES (113,'Ostino',2165000);
INSERT INTO [Cities] VALUES (114,'Velovo',2622000);
INSERT INTO [Cities] VALUES (115,'Tolijo',726000);
INSERT INTO [Cities] VALUES (116,'Lubice',1073000);
INSERT INTO [Cities] VALUES (117,'Solice',1177000);
INSERT INTO [Cities] VALUES (118,'Pesgrad',2424000);
INSERT INTO [Cities] VALUES (119,'Dallas',6300000);
INSERT INTO [Cities] VALUES (120,'New Orleans',1200000);
INSERT INTO [Cities] VALUES (121,'Miami',5500000);
INSERT INTO [Cities] VALUES (122,'Orlando',2100000);
INSERT INTO [Cities] VALUES (123,'Minneapolis',3300000);
INSERT INTO [Cities] VALUES (124,'Toronto',5500000);
INSERT INTO [Cities] VALUES (125,'Memphis',1300000);
INSERT INTO [Cities] VALUES (126,'Charlotte',2300000);
INSERT INTO [Cities] VALUES (127,'Seattle',3400000);
INSERT INTO [Cities] VALUES (128,'Las Vegas',1900000);
CREATE TABLE [Injuries] (
  [InjuryID] INT DEFAULT 0,
  [InjuryName] TEXT COLLATE NOCASE,
  [InjuryCode] INT DEFAULT 0,
  [MaxTime] INT DEFAULT 0,
  [EffBlocking] INT DEFAULT 0,
  [EffDefense] INT DEFAULT 0,
  [EffEndurance] INT DEFAULT 0,
  [EffHandling] INT DEFAULT 0,
  [EffPassing] INT DEFAULT 0,
  [EffRebounding] INT DEFAULT 0,
  [EffScoring] INT DEFAULT 0,
  [EffShooting] INT DEFAULT 0,
  [EffStealing] INT DEFAULT 0
);
INSERT INTO [Injuries] VALUES (1,'Bruised Thigh',1,2,92,94,93,95,92,92,96,94,93);
INSERT INTO [Injuries] VALUES (2,'Jammed Finger',1,2,98,95,97,96,92,97,96,95,98);
INSERT INTO [Injuries] VALUES (3,'Sore Back',1,3,95,94,95,95,95,90,89,90,94);
INSERT INTO [Injuries] VALUES (4,'Bruised Hip',1,2,98,96,95,93,93,93,93,98,93);
INSERT INTO [Injuries] VALUES (5,'Sore Knee',1,3,95,92,94,91,95,93,93,89,92);
INSERT INTO [Injuries] VALUES (6,'Stiff Neck',1,2,96,96,96,96,92,94,92,97,96);
INSERT INTO [Injuries] VALUES (7,'Sprained Finger',1,3,92,94,90,93,92,91,95,96,95);
INSERT INTO [Injuries] VALUES (8,'Sore Ankle',1,3,92,94,90,89,92,95,93,94,92);
INSERT INTO [Injuries] VALUES (9,'Bruised Shin',1,2,93,92,95,97,93,92,98,98,95);
INSERT INTO [Injuries] VALUES (10,'Sore Wrist',1,3,93,93,94,90,91,93,92,94,95);
INSERT INTO [Injuries] VALUES (11,'Sprained Thumb',2,5,89,86,88,90,87,85,91,88,90);
INSERT INTO [Injuries] VALUES (12,'Hip Pointer',2,5,91,91,91,90,87,91,89,86,87);
INSERT INTO [Injuries] VALUES (13,'Back Spasms',2,6,84,83,82,84,86,84,82,85,83);
INSERT INTO [Injuries] VALUES (14,'Sore Hamstring',2,6,82,83,86,88,82,87,87,87,88);
INSERT INTO [Injuries] VALUES (15,'Sprained Wrist',2,6,85,83,84,89,88,88,85,89,87);
INSERT INTO [Injuries] VALUES (16,'Bruised Knee',2,5,88,87,85,90,88,86,88,85,91);
INSERT INTO [Injuries] VALUES (17,'Calf Strain',2,6,87,84,86,85,84,85,82,82,87);
INSERT INTO [Injuries] VALUES (18,'Sore Foot',2,5,86,89,90,86,85,88,87,85,88);
INSERT INTO [Injuries] VALUES (19,'Groin Tightness',2,6,84,85,84,87,85,86,87,85,82);
INSERT INTO [Injuries] VALUES (20,'Bruised Ribs',2,6,83,88,89,84,86,83,84,89,84);
INSERT INTO [Injuries] VALUES (21,'Sprained Ankle',3,10,82,81,83,77,78,78,81,78,79);
INSERT INTO [Injuries] VALUES (22,'Strained Hamstring',3,10,82,80,78,79,83,80,83,77,81);
INSERT INTO [Injuries] VALUES (23,'Strained Groin',3,10,78,77,81,83,83,83,83,81,81);
INSERT INTO [Injuries] VALUES (24,'Sprained Knee',3,10,82,83,78,83,81,80,79,80,77);
INSERT INTO [Injuries] VALUES (25,'Strained Calf',3,9,82,79,84,85,85,85,80,81,80);
INSERT INTO [Injuries] VALUES (26,'Strained Back',3,10,79,80,78,80,82,83,82,79,79);
INSERT INTO [Injuries] VALUES (27,'Shoulder Strain',3,9,80,81,83,84,85,82,83,81,83);
INSERT INTO [Injuries] VALUES (28,'Broken Nose',3,8,87,88,88,83,85,86,84,85,84);
INSERT INTO [Injuries] VALUES (29,'Flu',3,4,83,88,85,84,87,85,84,87,84);
INSERT INTO [Injuries] VALUES (30,'Migraine',3,3,88,91,92,93,88,87,89,93,89);
INSERT INTO [Injuries] VALUES (31,'Severe Ankle Sprain',4,20,76,73,73,78,74,75,76,78,76);
INSERT INTO [Injuries] VALUES (32,'Torn Hamstring',4,20,77,73,76,78,75,72,73,76,78);
INSERT INTO [Injuries] VALUES (33,'Knee Tendinitis',4,18,76,75,75,76,73,78,75,74,72);
INSERT INTO [Injuries] VALUES (34,'Plantar Fasciitis',4,20,74,78,72,75,77,73,77,77,78);
INSERT INTO [Injuries] VALUES (35,'Strained Abdomen',4,18,78,77,73,77,75,77,77,76,77);
INSERT INTO [Injuries] VALUES (36,'Dislocated Finger',4,15,75,79,75,78,79,78,79,79,75);
INSERT INTO [Injuries] VALUES (37,'Bone Bruise',4,18,76,76,78,74,79,78,73,73,77);
INSERT INTO [Injuries] VALUES (38,'Hip Flexor Strain',4,18,75,75,76,74,75,77,75,75,74);
INSERT INTO [Injuries] VALUES (39,'Sprained Shoulder',4,18,76,75,77,79,73,78,79,75,74);
INSERT INTO [Injuries] VALUES (40,'Concussion',4,14,77,76,75,81,76,75,78,79,76);
INSERT INTO [Injuries] VALUES (41,'Broken Hand',5,35,70,69,68,73,73,71,72,71,71);
INSERT INTO [Injuries] VALUES (42,'Broken Wrist',5,40,71,72,70,70,67,72,67,69,69);
INSERT INTO [Injuries] VALUES (43,'Stress Fracture',5,45,65,69,65,66,71,69,70,65,67);
INSERT INTO [Injuries] VALUES (44,'Torn Knee Cartilage',5,45,70,71,71,67,65,65,69,67,69);
INSERT INTO [Injuries] VALUES (45,'Broken Foot',5,50,66,65,67,66,69,69,66,68,64);
INSERT INTO [Injuries] VALUES (46,'Separated Shoulder',5,35,67,73,68,69,69,70,71,69,70);
INSERT INTO [Injuries] VALUES (47,'Herniated Disc',5,45,67,69,69,65,66,65,65,63,65);
INSERT INTO [Injuries] VALUES (48,'Torn Calf Muscle',5,35,67,72,71,71,71,72,72,68,67);
INSERT INTO [Injuries] VALUES (49,'Broken Ankle',5,50,68,64,69,67,66,64,67,65,66);
INSERT INTO [Injuries] VALUES (50,'Sports Hernia',5,40,71,66,70,67,71,68,66,66,66);
INSERT INTO [Injuries] VALUES (51,'Torn Knee Ligament',6,180,61,58,61,59,60,60,59,58,63);
INSERT INTO [Injuries] VALUES (52,'Ruptured Achilles Tendon',6,200,56,55,60,59,57,56,56,55,55);
INSERT INTO [Injuries] VALUES (53,'Broken Leg',6,150,61,60,57,63,62,59,61,59,61);
INSERT INTO [Injuries] VALUES (54,'Torn Patellar Tendon',6,180,57,56,59,57,59,58,55,56,60);
INSERT INTO [Injuries] VALUES (55,'Suspension',7,10,100,100,100,100,100,100,100,100,100);
CREATE TABLE [PlayerQuotes] (
  [QuoteID] INT DEFAULT 0,
  [Code] INT DEFAULT 0,
  [Quote] TEXT COLLATE NOCASE,
  [Min] INT DEFAULT 0,
  [Max] INT DEFAULT 0,
  [MinPos] INT DEFAULT 0,
  [MaxPos] INT DEFAULT 0,
  [MinHT] INT DEFAULT 0,
  [MaxHT] INT DEFAULT 0,
  [Strength] BOOLEAN DEFAULT 0,
  [Weakness] BOOLEAN DEFAULT 0
);
INSERT INTO [PlayerQuotes] VALUES (1,1,'An elite scorer',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (2,1,'A reliable scorer',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (3,1,'Struggles as a scorer',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (4,1,'Below average as a scorer',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (5,2,'An elite finisher inside',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (6,2,'A reliable finisher inside',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (7,2,'Struggles as a finisher inside',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (8,2,'Below average as a finisher inside',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (9,3,'An elite jump shooter',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (10,3,'A reliable jump shooter',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (11,3,'Struggles as a jump shooter',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (12,3,'Below average as a jump shooter',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (13,4,'An elite free throw shooter',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (14,4,'A reliable free throw shooter',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (15,4,'Struggles as a free throw shooter',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (16,4,'Below average as a free throw shooter',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (17,5,'An elite passer',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (18,5,'A reliable passer',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (19,5,'Struggles as a passer',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (20,5,'Below average as a passer',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (21,6,'An elite ball handler',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (22,6,'A reliable ball handler',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (23,6,'Struggles as a ball handler',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (24,6,'Below average as a ball handler',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (25,7,'An elite rebounder',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (26,7,'A reliable rebounder',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (27,7,'Struggles as a rebounder',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (28,7,'Below average as a rebounder',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (29,8,'An elite defender',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (30,8,'A reliable defender',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (31,8,'Struggles as a defender',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (32,8,'Below average as a defender',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (33,9,'An elite shot blocker',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (34,9,'A reliable shot blocker',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (35,9,'Struggles as a shot blocker',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (36,9,'Below average as a shot blocker',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (37,10,'An elite thief on defense',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (38,10,'A reliable thief on defense',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (39,10,'Struggles as a thief on defense',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (40,10,'Below average as a thief on defense',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (41,11,'An elite at drawing fouls',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (42,11,'A reliable at drawing fouls',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (43,11,'Struggles as a at drawing fouls',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (44,11,'Below average as a at drawing fouls',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (45,12,'An elite decision maker',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (46,12,'A reliable decision maker',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (47,12,'Struggles as a decision maker',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (48,12,'Below average as a decision maker',41,50,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (49,13,'An elite conditioned athlete',80,100,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (50,13,'A reliable conditioned athlete',68,79,1,5,60,96,1,0);
INSERT INTO [PlayerQuotes] VALUES (51,13,'Struggles as a conditioned athlete',0,40,1,5,60,96,0,1);
INSERT INTO [PlayerQuotes] VALUES (52,13,'Below average as a conditioned athlete',41,50,1,5,60,96,0,1);
CREATE TABLE [DraftQuotes] (
  [QuoteID] INT DEFAULT 0,
  [Code] INT DEFAULT 0,
  [Quote] TEXT COLLATE NOCASE,
  [Min] INT DEFAULT 0,
  [Max] INT DEFAULT 0,
  [MinPos] INT DEFAULT 0,
  [MaxPos] INT DEFAULT 0,
  [MinHT] INT DEFAULT 0,
  [MaxHT] INT DEFAULT 0,
  [Strength] BOOLEAN DEFAULT 0,
  [Weakness] BOOLEAN DEFAULT 0
);
INSERT INTO [DraftQuotes] VALUES (1,1,'Projects as an elite scorer',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (2,1,'Scouts like him as a scorer',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (3,1,'Raw as a scorer',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (4,1,'Needs work as a scorer',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (5,2,'Projects as an elite finisher inside',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (6,2,'Scouts like him as a finisher inside',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (7,2,'Raw as a finisher inside',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (8,2,'Needs work as a finisher inside',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (9,3,'Projects as an elite jump shooter',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (10,3,'Scouts like him as a jump shooter',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (11,3,'Raw as a jump shooter',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (12,3,'Needs work as a jump shooter',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (13,4,'Projects as an elite free throw shooter',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (14,4,'Scouts like him as a free throw shooter',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (15,4,'Raw as a free throw shooter',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (16,4,'Needs work as a free throw shooter',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (17,5,'Projects as an elite passer',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (18,5,'Scouts like him as a passer',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (19,5,'Raw as a passer',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (20,5,'Needs work as a passer',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (21,6,'Projects as an elite ball handler',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (22,6,'Scouts like him as a ball handler',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (23,6,'Raw as a ball handler',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (24,6,'Needs work as a ball handler',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (25,7,'Projects as an elite rebounder',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (26,7,'Scouts like him as a rebounder',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (27,7,'Raw as a rebounder',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (28,7,'Needs work as a rebounder',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (29,8,'Projects as an elite defender',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (30,8,'Scouts like him as a defender',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (31,8,'Raw as a defender',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (32,8,'Needs work as a defender',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (33,9,'Projects as an elite shot blocker',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (34,9,'Scouts like him as a shot blocker',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (35,9,'Raw as a shot blocker',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (36,9,'Needs work as a shot blocker',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (37,10,'Projects as an elite thief on defense',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (38,10,'Scouts like him as a thief on defense',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (39,10,'Raw as a thief on defense',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (40,10,'Needs work as a thief on defense',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (41,11,'Projects as an elite at drawing fouls',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (42,11,'Scouts like him as a at drawing fouls',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (43,11,'Raw as a at drawing fouls',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (44,11,'Needs work as a at drawing fouls',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (45,12,'Projects as an elite decision maker',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (46,12,'Scouts like him as a decision maker',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (47,12,'Raw as a decision maker',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (48,12,'Needs work as a decision maker',41,50,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (49,13,'Projects as an elite conditioned athlete',80,100,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (50,13,'Scouts like him as a conditioned athlete',68,79,1,5,60,96,1,0);
INSERT INTO [DraftQuotes] VALUES (51,13,'Raw as a conditioned athlete',0,40,1,5,60,96,0,1);
INSERT INTO [DraftQuotes] VALUES (52,13,'Needs work as a conditioned athlete',41,50,1,5,60,96,0,1);
CREATE TABLE [Teams30] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams30] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,1,0,20,62,82,8655,3551,1970,698,478,1111,9180,3417,1786,557,395,1277);
INSERT INTO [Teams30] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,10,0,33,49,82,8446,3564,1820,698,359,1207,8646,3586,1915,735,440,1233);
INSERT INTO [Teams30] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,8,0,30,52,82,8650,3511,1675,704,476,1111,8925,3516,1639,750,354,1142);
INSERT INTO [Teams30] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,30,1,62,20,82,8656,3501,1908,627,484,1213,8131,3619,1751,658,363,1258);
INSERT INTO [Teams30] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,18,4,45,37,82,8374,3462,1816,689,437,1299,8274,3667,1825,594,435,1150);
INSERT INTO [Teams30] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',2,38,27,2,58,24,82,8303,3439,1948,629,465,1162,7878,3577,1677,670,496,1166);
INSERT INTO [Teams30] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',2,39,16,5,43,39,82,8654,3423,1872,638,460,1209,8604,3615,1607,602,451,1210);
INSERT INTO [Teams30] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,11,0,33,49,82,8536,3352,1670,715,418,1154,8736,3580,1929,721,389,1131);
INSERT INTO [Teams30] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,12,8,35,47,82,8623,3640,1707,598,382,1141,8773,3381,1796,629,423,1252);
INSERT INTO [Teams30] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,4,0,24,58,82,8498,3359,1696,651,498,1233,8923,3484,1702,638,407,1254);
INSERT INTO [Teams30] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',3,43,14,7,39,43,82,8538,3365,1683,564,361,1259,8588,3633,1928,674,473,1116);
INSERT INTO [Teams30] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,1,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',3,44,17,6,43,39,82,8652,3570,1883,581,364,1250,8602,3453,1752,612,412,1166);
INSERT INTO [Teams30] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,1,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',3,45,3,0,22,60,82,7950,3330,1871,623,364,1109,8425,3342,1606,633,477,1270);
INSERT INTO [Teams30] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,1,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',3,46,20,3,49,33,82,8404,3507,1996,674,479,1100,8204,3571,1907,642,375,1147);
INSERT INTO [Teams30] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,1,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',3,47,5,0,25,57,82,8044,3455,1913,665,399,1274,8444,3508,1675,594,398,1121);
INSERT INTO [Teams30] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',4,48,2,0,21,61,82,8268,3613,1750,596,447,1235,8768,3546,1903,644,383,1297);
INSERT INTO [Teams30] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',4,33,15,0,39,43,82,8699,3300,1757,697,498,1204,8749,3644,1773,577,410,1117);
INSERT INTO [Teams30] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',4,34,9,0,31,51,82,8372,3500,1878,580,485,1249,8622,3649,1750,682,464,1247);
INSERT INTO [Teams30] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',4,35,24,3,57,25,82,8569,3638,1636,689,453,1142,8169,3347,1710,681,489,1203);
INSERT INTO [Teams30] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',4,36,25,4,57,25,82,8166,3606,1962,746,413,1213,7766,3332,1987,645,377,1266);
INSERT INTO [Teams30] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',5,37,23,6,52,30,82,8148,3338,1638,641,434,1156,7873,3671,1841,604,486,1209);
INSERT INTO [Teams30] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',5,38,6,0,25,57,82,8172,3599,1797,626,383,1122,8572,3681,1845,639,446,1169);
INSERT INTO [Teams30] VALUES (23,23,'Summit Marlins','VLT',23,'Valton','Valton Fieldhouse',17700,32,1972,2,112,113,114,115,111,'Zach Wendridge',3,5,1,62,63,1785,1331,5,0,13569901,490944,8738554,15884599,1211907,'valton.gif','valton.jpg','valton.jpg','valton_home.gif','valton_road.gif','valton_alt.gif','valton.gif',5,39,13,0,37,45,82,8667,3318,1656,628,377,1137,8767,3459,1678,646,374,1149);
INSERT INTO [Teams30] VALUES (24,24,'Amber Stags','BYW',24,'Brywater','Brywater Garden Hall',20400,64,1978,2,117,118,119,120,116,'Harold Nashford',2,5,1,66,59,957,519,7,1,12741780,10990562,12471213,6767033,3377954,'brywater.gif','brywater.jpg','brywater.jpg','brywater_home.gif','brywater_road.gif','brywater_alt.gif','brywater.gif',5,40,19,0,47,35,82,8050,3433,1898,659,443,1157,7900,3548,1746,662,482,1208);
INSERT INTO [Teams30] VALUES (25,25,'Ember Condors','DOR',25,'Dordale','Dordale Fieldhouse',17300,26,1988,2,122,123,124,125,121,'Philip Haskby',4,2,3,60,55,552,842,0,0,16143019,10201982,2956547,15762931,14140397,'dordale.gif','dordale.jpg','dordale.jpg','dordale_home.gif','dordale_road.gif','dordale_alt.gif','dordale.gif',5,41,26,5,57,25,82,8215,3537,1723,673,496,1132,7815,3550,1863,610,404,1191);
INSERT INTO [Teams30] VALUES (26,26,'Thistle Pumas','CAL',26,'Caldale','Caldale Coliseum',17600,47,2007,2,127,128,129,130,126,'Ian Quillwick',1,2,3,55,86,1126,1170,6,2,3024095,2738368,4729898,38231,14529276,'caldale.gif','caldale.jpg','caldale.jpg','caldale_home.gif','caldale_road.gif','caldale_alt.gif','caldale.gif',6,42,7,0,25,57,82,8278,3686,1715,595,466,1248,8678,3313,1810,670,480,1280);
INSERT INTO [Teams30] VALUES (27,27,'Rust Foxes','ROS',27,'Rosvale','Rosvale Coliseum',17100,81,1989,2,132,133,134,135,131,'Logan Saxman',5,4,5,84,67,384,846,4,0,7303453,2560366,7418902,15787775,1741775,'rosvale.gif','rosvale.jpg','rosvale.jpg','rosvale_home.gif','rosvale_road.gif','rosvale_alt.gif','rosvale.gif',6,43,22,7,51,31,82,8073,3531,1902,556,389,1225,7823,3486,1978,687,482,1202);
INSERT INTO [Teams30] VALUES (28,28,'Slate Badgers','KET',28,'Ketsprings','Ketsprings Garden Hall',17000,112,1988,2,137,138,139,140,136,'Willis Iverridge',3,2,1,71,57,867,527,1,0,7842253,13470877,4576822,1257952,1310228,'ketsprings.gif','ketsprings.jpg','ketsprings.jpg','ketsprings_home.gif','ketsprings_road.gif','ketsprings_alt.gif','ketsprings.gif',6,44,29,1,61,21,82,8169,3572,1723,553,441,1269,7669,3308,1642,554,384,1162);
INSERT INTO [Teams30] VALUES (29,29,'Hollow Vipers','GAL',29,'Galville','Galville Garden Hall',17400,52,1997,2,142,143,144,145,141,'Donald Garrstead',5,4,3,66,61,690,1032,10,0,9285896,1608061,11855449,2385639,4622519,'galville.gif','galville.jpg','galville.jpg','galville_home.gif','galville_road.gif','galville_alt.gif','galville.gif',6,45,21,8,49,33,82,8315,3615,1805,659,447,1221,8115,3553,1831,670,459,1277);
INSERT INTO [Teams30] VALUES (30,30,'Willow Rams','FAL',30,'Falsprings','Falsprings Coliseum',20600,112,2001,2,147,148,149,150,146,'Preston Nashman',3,2,1,80,76,543,359,1,0,6599059,648194,11726206,4231414,1121722,'falsprings.gif','falsprings.jpg','falsprings.jpg','falsprings_home.gif','falsprings_road.gif','falsprings_alt.gif','falsprings.gif',6,46,28,2,60,22,82,7943,3514,1789,565,376,1126,7468,3618,1676,701,406,1249);
CREATE TABLE [Teams29] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams29] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,7,0,25,57,82,8441,3617,1746,586,409,1180,8841,3656,1658,728,378,1243);
INSERT INTO [Teams29] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,25,1,60,22,82,8593,3431,1706,722,398,1299,8118,3310,1656,620,421,1212);
INSERT INTO [Teams29] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,9,0,28,54,82,8179,3638,1725,662,442,1116,8504,3425,1896,734,490,1112);
INSERT INTO [Teams29] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,11,7,34,48,82,8638,3389,1896,604,445,1276,8813,3617,1765,650,474,1200);
INSERT INTO [Teams29] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,10,8,31,51,82,8513,3558,1821,560,377,1121,8763,3512,1707,586,386,1220);
INSERT INTO [Teams29] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',1,38,2,0,20,62,82,8191,3594,1932,642,483,1121,8716,3540,1984,573,477,1300);
INSERT INTO [Teams29] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',1,39,8,0,27,55,82,7923,3458,1734,675,431,1122,8273,3501,1883,591,416,1209);
INSERT INTO [Teams29] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,16,6,44,38,82,8646,3603,1786,680,419,1163,8571,3562,1683,578,386,1286);
INSERT INTO [Teams29] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,18,4,48,34,82,8597,3398,1707,728,414,1256,8422,3617,1690,607,427,1202);
INSERT INTO [Teams29] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,24,2,58,24,82,8678,3503,1795,681,388,1254,8253,3567,1814,612,409,1121);
INSERT INTO [Teams29] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,23,3,57,25,82,8057,3425,1883,637,466,1120,7657,3391,1803,748,442,1173);
INSERT INTO [Teams29] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,1,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',2,44,17,5,45,37,82,8481,3562,1613,695,437,1211,8381,3577,1635,559,492,1144);
INSERT INTO [Teams29] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,1,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',2,45,6,0,24,58,82,8201,3419,1649,697,403,1204,8626,3628,1636,658,419,1125);
INSERT INTO [Teams29] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,1,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',2,46,1,0,19,63,82,8069,3691,1995,655,358,1220,8619,3382,1668,571,440,1278);
INSERT INTO [Teams29] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,1,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',2,47,3,0,21,61,82,8182,3599,1984,699,483,1266,8682,3366,1683,743,402,1156);
INSERT INTO [Teams29] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',3,48,27,3,61,21,82,8332,3556,1715,595,447,1270,7832,3494,1947,638,442,1229);
INSERT INTO [Teams29] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',3,33,29,1,63,19,82,8435,3400,1644,639,374,1146,7885,3514,1916,659,423,1264);
INSERT INTO [Teams29] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',3,34,26,4,60,22,82,8065,3309,1792,593,415,1289,7590,3495,1994,577,418,1168);
INSERT INTO [Teams29] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',3,35,4,0,22,60,82,8656,3612,1907,594,358,1210,9131,3531,1738,671,458,1215);
INSERT INTO [Teams29] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',3,36,12,0,34,48,82,8468,3623,1875,667,457,1186,8643,3610,1880,610,498,1214);
INSERT INTO [Teams29] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',3,37,5,0,22,60,82,8682,3408,1770,718,437,1233,9157,3481,1994,630,431,1155);
INSERT INTO [Teams29] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',3,38,22,5,55,27,82,8178,3436,1664,657,439,1102,7828,3675,1746,726,472,1256);
INSERT INTO [Teams29] VALUES (23,23,'Summit Marlins','VLT',23,'Valton','Valton Fieldhouse',17700,32,1972,2,112,113,114,115,111,'Zach Wendridge',3,5,1,62,63,1785,1331,5,0,13569901,490944,8738554,15884599,1211907,'valton.gif','valton.jpg','valton.jpg','valton_home.gif','valton_road.gif','valton_alt.gif','valton.gif',4,39,15,0,41,41,82,8130,3307,1655,623,495,1227,8130,3468,1848,727,354,1231);
INSERT INTO [Teams29] VALUES (24,24,'Amber Stags','BYW',24,'Brywater','Brywater Garden Hall',20400,64,1978,2,117,118,119,120,116,'Harold Nashford',2,5,1,66,59,957,519,7,1,12741780,10990562,12471213,6767033,3377954,'brywater.gif','brywater.jpg','brywater.jpg','brywater_home.gif','brywater_road.gif','brywater_alt.gif','brywater.gif',4,40,21,6,54,28,82,8634,3456,1736,580,496,1173,8309,3461,1866,718,456,1281);
INSERT INTO [Teams29] VALUES (25,25,'Ember Condors','DOR',25,'Dordale','Dordale Fieldhouse',17300,26,1988,2,122,123,124,125,121,'Philip Haskby',4,2,3,60,55,552,842,0,0,16143019,10201982,2956547,15762931,14140397,'dordale.gif','dordale.jpg','dordale.jpg','dordale_home.gif','dordale_road.gif','dordale_alt.gif','dordale.gif',4,41,19,8,48,34,82,8195,3388,1649,748,424,1135,8020,3650,1706,675,352,1175);
INSERT INTO [Teams29] VALUES (26,26,'Thistle Pumas','CAL',26,'Caldale','Caldale Coliseum',17600,47,2007,2,127,128,129,130,126,'Ian Quillwick',1,2,3,55,86,1126,1170,6,2,3024095,2738368,4729898,38231,14529276,'caldale.gif','caldale.jpg','caldale.jpg','caldale_home.gif','caldale_road.gif','caldale_alt.gif','caldale.gif',4,42,20,7,51,31,82,8516,3668,1783,632,352,1272,8266,3446,1727,591,480,1231);
INSERT INTO [Teams29] VALUES (27,27,'Rust Foxes','ROS',27,'Rosvale','Rosvale Coliseum',17100,81,1989,2,132,133,134,135,131,'Logan Saxman',5,4,5,84,67,384,846,4,0,7303453,2560366,7418902,15787775,1741775,'rosvale.gif','rosvale.jpg','rosvale.jpg','rosvale_home.gif','rosvale_road.gif','rosvale_alt.gif','rosvale.gif',4,43,14,0,38,44,82,8627,3306,1948,676,357,1187,8702,3545,1782,737,368,1249);
INSERT INTO [Teams29] VALUES (28,28,'Slate Badgers','KET',28,'Ketsprings','Ketsprings Garden Hall',17000,112,1988,2,137,138,139,140,136,'Willis Iverridge',3,2,1,71,57,867,527,1,0,7842253,13470877,4576822,1257952,1310228,'ketsprings.gif','ketsprings.jpg','ketsprings.jpg','ketsprings_home.gif','ketsprings_road.gif','ketsprings_alt.gif','ketsprings.gif',4,44,13,0,37,45,82,8289,3364,1652,666,422,1252,8389,3388,1981,605,473,1256);
INSERT INTO [Teams29] VALUES (29,29,'Hollow Vipers','GAL',29,'Galville','Galville Garden Hall',17400,52,1997,2,142,143,144,145,141,'Donald Garrstead',5,4,3,66,61,690,1032,10,0,9285896,1608061,11855449,2385639,4622519,'galville.gif','galville.jpg','galville.jpg','galville_home.gif','galville_road.gif','galville_alt.gif','galville.gif',4,45,28,2,62,20,82,8071,3438,1853,568,363,1175,7546,3442,1726,738,359,1272);
CREATE TABLE [Teams27] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams27] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,13,8,41,41,82,8211,3652,1752,569,482,1159,8211,3498,1736,622,368,1260);
INSERT INTO [Teams27] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,16,7,43,39,82,8356,3661,1807,583,402,1261,8306,3321,1948,597,439,1126);
INSERT INTO [Teams27] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,21,4,56,26,82,8169,3536,1637,624,429,1208,7794,3504,1796,702,493,1154);
INSERT INTO [Teams27] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,27,1,63,19,82,8017,3449,1666,550,397,1278,7467,3494,1722,570,433,1226);
INSERT INTO [Teams27] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,14,0,41,41,82,8511,3660,1930,660,373,1267,8511,3416,1971,566,359,1246);
INSERT INTO [Teams27] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',1,38,24,3,60,22,82,8431,3618,1743,738,404,1268,7956,3347,1710,668,414,1287);
INSERT INTO [Teams27] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',1,39,20,6,54,28,82,8604,3692,1811,555,430,1107,8279,3621,1720,634,435,1146);
INSERT INTO [Teams27] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,22,5,56,26,82,8578,3429,1902,580,412,1108,8203,3432,1778,727,365,1137);
INSERT INTO [Teams27] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,26,2,61,21,82,8155,3352,1628,633,483,1271,7655,3635,1970,634,380,1298);
INSERT INTO [Teams27] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,12,0,39,43,82,8687,3373,1948,681,482,1177,8737,3591,1613,661,490,1280);
INSERT INTO [Teams27] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,5,0,26,56,82,8297,3447,1891,609,492,1129,8672,3615,1687,741,462,1131);
INSERT INTO [Teams27] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,1,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',2,44,1,0,19,63,82,8314,3318,1777,604,499,1278,8864,3465,1889,650,490,1241);
INSERT INTO [Teams27] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,1,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',2,45,6,0,26,56,82,8451,3348,1875,729,477,1126,8826,3382,1733,747,488,1192);
INSERT INTO [Teams27] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,1,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',2,46,10,0,33,49,82,7953,3604,1845,551,397,1172,8153,3570,1965,680,358,1206);
INSERT INTO [Teams27] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,2,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',3,47,11,7,36,46,82,7931,3664,1763,729,444,1278,8056,3563,1863,639,357,1170);
INSERT INTO [Teams27] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',3,48,2,0,21,61,82,8338,3552,1718,683,479,1253,8838,3690,1923,682,355,1126);
INSERT INTO [Teams27] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',3,33,3,0,22,60,82,8173,3462,1991,623,363,1297,8648,3466,1610,717,424,1129);
INSERT INTO [Teams27] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',3,34,17,5,46,36,82,8321,3583,1748,676,400,1220,8196,3567,1991,580,449,1237);
INSERT INTO [Teams27] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',3,35,25,1,60,22,82,8232,3661,1951,665,425,1300,7757,3639,1749,630,476,1273);
INSERT INTO [Teams27] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',3,36,4,0,22,60,82,8017,3607,1998,702,490,1165,8492,3664,1893,603,435,1203);
INSERT INTO [Teams27] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',4,37,9,8,29,53,82,7930,3640,1835,590,393,1288,8230,3665,1834,707,359,1213);
INSERT INTO [Teams27] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',4,38,8,0,28,54,82,8566,3491,1892,629,381,1178,8891,3315,1862,689,408,1142);
INSERT INTO [Teams27] VALUES (23,23,'Summit Marlins','VLT',23,'Valton','Valton Fieldhouse',17700,32,1972,2,112,113,114,115,111,'Zach Wendridge',3,5,1,62,63,1785,1331,5,0,13569901,490944,8738554,15884599,1211907,'valton.gif','valton.jpg','valton.jpg','valton_home.gif','valton_road.gif','valton_alt.gif','valton.gif',4,39,15,6,41,41,82,7946,3498,1672,676,423,1118,7946,3422,1848,598,359,1202);
INSERT INTO [Teams27] VALUES (24,24,'Amber Stags','BYW',24,'Brywater','Brywater Garden Hall',20400,64,1978,2,117,118,119,120,116,'Harold Nashford',2,5,1,66,59,957,519,7,1,12741780,10990562,12471213,6767033,3377954,'brywater.gif','brywater.jpg','brywater.jpg','brywater_home.gif','brywater_road.gif','brywater_alt.gif','brywater.gif',4,40,19,3,53,29,82,7942,3533,1938,697,420,1292,7642,3471,1824,640,495,1271);
INSERT INTO [Teams27] VALUES (25,25,'Ember Condors','DOR',25,'Dordale','Dordale Fieldhouse',17300,26,1988,2,122,123,124,125,121,'Philip Haskby',4,2,3,60,55,552,842,0,0,16143019,10201982,2956547,15762931,14140397,'dordale.gif','dordale.jpg','dordale.jpg','dordale_home.gif','dordale_road.gif','dordale_alt.gif','dordale.gif',4,41,23,2,56,26,82,8070,3388,1741,578,420,1280,7695,3516,1941,570,411,1268);
INSERT INTO [Teams27] VALUES (26,26,'Thistle Pumas','CAL',26,'Caldale','Caldale Coliseum',17600,47,2007,2,127,128,129,130,126,'Ian Quillwick',1,2,3,55,86,1126,1170,6,2,3024095,2738368,4729898,38231,14529276,'caldale.gif','caldale.jpg','caldale.jpg','caldale_home.gif','caldale_road.gif','caldale_alt.gif','caldale.gif',4,42,7,0,26,56,82,8405,3687,1797,563,411,1187,8780,3418,1963,725,356,1187);
INSERT INTO [Teams27] VALUES (27,27,'Rust Foxes','ROS',27,'Rosvale','Rosvale Coliseum',17100,81,1989,2,132,133,134,135,131,'Logan Saxman',5,4,5,84,67,384,846,4,0,7303453,2560366,7418902,15787775,1741775,'rosvale.gif','rosvale.jpg','rosvale.jpg','rosvale_home.gif','rosvale_road.gif','rosvale_alt.gif','rosvale.gif',4,43,18,4,49,33,82,8588,3495,1737,559,490,1121,8388,3669,1937,580,396,1146);
CREATE TABLE [Teams25] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams25] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,22,4,55,27,82,7923,3415,1842,596,371,1300,7573,3463,1715,628,422,1200);
INSERT INTO [Teams25] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,12,0,41,41,82,8159,3356,1856,630,462,1144,8159,3632,1631,737,371,1224);
INSERT INTO [Teams25] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,8,0,35,47,82,8318,3631,1697,600,445,1107,8468,3499,1676,582,456,1232);
INSERT INTO [Teams25] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,21,5,54,28,82,8315,3674,1821,632,457,1151,7990,3462,1958,659,393,1219);
INSERT INTO [Teams25] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,24,1,60,22,82,8640,3463,1664,737,415,1213,8165,3659,1619,583,388,1110);
INSERT INTO [Teams25] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',1,38,19,6,48,34,82,8076,3638,1998,667,416,1245,7901,3612,1736,707,363,1138);
INSERT INTO [Teams25] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',2,39,4,0,27,55,82,8129,3598,1803,647,428,1144,8479,3498,1681,676,380,1270);
INSERT INTO [Teams25] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,23,3,59,23,82,8301,3660,1626,649,360,1270,7851,3401,1816,697,441,1236);
INSERT INTO [Teams25] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,15,7,43,39,82,8055,3527,1730,628,385,1167,8005,3584,1791,619,394,1160);
INSERT INTO [Teams25] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,1,0,22,60,82,8528,3682,1795,614,406,1198,9003,3664,1610,644,482,1173);
INSERT INTO [Teams25] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,16,8,43,39,82,8259,3615,1813,731,478,1237,8209,3627,1829,668,356,1279);
INSERT INTO [Teams25] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,1,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',2,44,25,2,60,22,82,8168,3552,1600,575,359,1200,7693,3637,1799,678,467,1215);
INSERT INTO [Teams25] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,2,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',3,45,6,0,29,53,82,8216,3644,1643,618,415,1237,8516,3615,1727,625,474,1221);
INSERT INTO [Teams25] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,2,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',3,46,20,1,53,29,82,8220,3675,1708,599,455,1133,7920,3612,1625,725,425,1262);
INSERT INTO [Teams25] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,2,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',3,47,17,2,47,35,82,8046,3593,1813,576,433,1290,7896,3312,1722,634,449,1257);
INSERT INTO [Teams25] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',3,48,9,8,35,47,82,8185,3532,1849,619,419,1136,8335,3474,1797,554,425,1290);
INSERT INTO [Teams25] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',3,33,10,6,39,43,82,8261,3338,1832,587,436,1215,8311,3594,1737,553,398,1170);
INSERT INTO [Teams25] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',3,34,13,4,41,41,82,8697,3578,1879,673,436,1194,8697,3327,1605,609,431,1291);
INSERT INTO [Teams25] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',4,35,18,3,47,35,82,8442,3440,1726,550,445,1213,8292,3541,1752,640,378,1150);
INSERT INTO [Teams25] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',4,36,5,0,28,54,82,8365,3679,1934,631,368,1172,8690,3322,1813,640,467,1202);
INSERT INTO [Teams25] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',4,37,7,0,34,48,82,8003,3424,1838,663,390,1289,8178,3420,1837,639,372,1129);
INSERT INTO [Teams25] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',4,38,14,5,41,41,82,8164,3658,1827,704,467,1102,8164,3614,1934,728,399,1190);
INSERT INTO [Teams25] VALUES (23,23,'Summit Marlins','VLT',23,'Valton','Valton Fieldhouse',17700,32,1972,2,112,113,114,115,111,'Zach Wendridge',3,5,1,62,63,1785,1331,5,0,13569901,490944,8738554,15884599,1211907,'valton.gif','valton.jpg','valton.jpg','valton_home.gif','valton_road.gif','valton_alt.gif','valton.gif',4,39,3,0,23,59,82,8163,3301,1800,714,495,1105,8613,3394,1845,694,499,1271);
INSERT INTO [Teams25] VALUES (24,24,'Amber Stags','BYW',24,'Brywater','Brywater Garden Hall',20400,64,1978,2,117,118,119,120,116,'Harold Nashford',2,5,1,66,59,957,519,7,1,12741780,10990562,12471213,6767033,3377954,'brywater.gif','brywater.jpg','brywater.jpg','brywater_home.gif','brywater_road.gif','brywater_alt.gif','brywater.gif',4,40,11,7,39,43,82,8290,3617,1881,595,492,1106,8340,3389,1803,607,351,1273);
INSERT INTO [Teams25] VALUES (25,25,'Ember Condors','DOR',25,'Dordale','Dordale Fieldhouse',17300,26,1988,2,122,123,124,125,121,'Philip Haskby',4,2,3,60,55,552,842,0,0,16143019,10201982,2956547,15762931,14140397,'dordale.gif','dordale.jpg','dordale.jpg','dordale_home.gif','dordale_road.gif','dordale_alt.gif','dordale.gif',4,41,2,0,22,60,82,8555,3466,1877,706,421,1143,9030,3440,1751,658,460,1206);
CREATE TABLE [Teams23] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams23] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,17,5,52,30,82,8415,3367,1633,673,467,1119,8140,3685,1690,564,396,1184);
INSERT INTO [Teams23] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,20,3,56,26,82,8339,3363,1859,682,429,1296,7964,3608,1673,679,391,1223);
INSERT INTO [Teams23] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,19,4,54,28,82,8191,3338,1957,722,434,1300,7866,3604,1623,680,397,1104);
INSERT INTO [Teams23] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,13,6,46,36,82,8279,3603,1823,677,405,1178,8154,3696,1953,717,452,1238);
INSERT INTO [Teams23] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,1,0,20,62,82,7998,3537,1642,689,445,1185,8523,3360,1963,590,490,1205);
INSERT INTO [Teams23] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',2,38,22,1,62,20,82,8249,3410,1609,750,440,1202,7724,3473,1764,582,417,1169);
INSERT INTO [Teams23] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',2,39,10,8,36,46,82,8636,3461,1744,643,499,1267,8761,3301,1656,673,465,1121);
INSERT INTO [Teams23] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,5,0,28,54,82,8097,3366,1832,721,476,1178,8422,3664,1705,730,352,1233);
INSERT INTO [Teams23] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,12,7,41,41,82,8021,3625,1659,607,370,1276,8021,3387,1766,628,486,1177);
INSERT INTO [Teams23] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,23,2,62,20,82,8653,3687,1727,747,494,1182,8128,3328,1949,642,483,1171);
INSERT INTO [Teams23] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,6,0,29,53,82,8119,3454,1851,703,448,1222,8419,3580,1725,697,375,1155);
INSERT INTO [Teams23] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,2,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',3,44,21,1,61,21,82,8357,3513,1697,696,469,1122,7857,3525,1750,617,363,1127);
INSERT INTO [Teams23] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,2,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',3,45,14,5,46,36,82,8046,3362,1731,594,365,1112,7921,3526,1748,748,432,1230);
INSERT INTO [Teams23] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,2,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',3,46,9,7,34,48,82,8014,3411,1767,705,428,1210,8189,3385,1960,687,398,1258);
INSERT INTO [Teams23] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,2,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',3,47,2,0,20,62,82,8365,3628,1743,688,393,1130,8890,3350,1991,706,482,1237);
INSERT INTO [Teams23] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',3,48,3,0,21,61,82,7990,3445,1676,574,500,1121,8490,3501,1828,555,380,1257);
INSERT INTO [Teams23] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',3,33,11,6,36,46,82,7971,3679,1847,693,458,1236,8096,3511,1949,703,491,1278);
INSERT INTO [Teams23] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',4,34,7,0,30,52,82,8329,3604,1922,677,373,1281,8604,3522,1996,709,361,1143);
INSERT INTO [Teams23] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',4,35,8,8,31,51,82,8483,3369,1729,745,412,1283,8733,3353,1975,580,379,1143);
INSERT INTO [Teams23] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',4,36,15,4,48,34,82,8243,3344,1918,733,360,1300,8068,3356,1981,566,383,1194);
INSERT INTO [Teams23] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',4,37,16,3,51,31,82,8489,3432,1846,577,469,1223,8239,3594,1632,581,407,1205);
INSERT INTO [Teams23] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',4,38,4,0,26,56,82,8138,3392,1836,634,405,1122,8513,3398,1984,719,350,1216);
INSERT INTO [Teams23] VALUES (23,23,'Summit Marlins','VLT',23,'Valton','Valton Fieldhouse',17700,32,1972,2,112,113,114,115,111,'Zach Wendridge',3,5,1,62,63,1785,1331,5,0,13569901,490944,8738554,15884599,1211907,'valton.gif','valton.jpg','valton.jpg','valton_home.gif','valton_road.gif','valton_alt.gif','valton.gif',4,39,18,2,53,29,82,8414,3690,1840,695,390,1168,8114,3475,1618,550,478,1212);
CREATE TABLE [Teams22] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams22] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,15,4,47,35,82,8045,3591,1964,742,428,1125,7895,3594,1711,575,449,1195);
INSERT INTO [Teams22] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,18,3,51,31,82,8596,3358,1747,562,414,1106,8346,3508,1627,576,438,1243);
INSERT INTO [Teams22] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,1,0,19,63,82,8071,3568,1826,683,461,1194,8621,3321,1861,619,368,1249);
INSERT INTO [Teams22] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,22,1,63,19,82,8042,3599,1771,654,443,1269,7492,3389,1788,646,396,1139);
INSERT INTO [Teams22] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,11,7,41,41,82,8335,3558,1666,585,458,1257,8335,3500,1968,748,413,1173);
INSERT INTO [Teams22] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',2,38,4,0,27,55,82,8425,3504,1949,658,432,1265,8775,3408,1624,728,441,1263);
INSERT INTO [Teams22] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',2,39,16,5,47,35,82,8529,3397,1622,682,411,1122,8379,3333,1796,676,444,1102);
INSERT INTO [Teams22] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,7,8,35,47,82,7974,3531,1744,714,366,1131,8124,3465,1906,550,359,1221);
INSERT INTO [Teams22] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,1,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,3,0,26,56,82,8458,3394,1971,617,456,1116,8833,3359,1786,617,429,1283);
INSERT INTO [Teams22] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,1,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,20,2,56,26,82,8663,3400,1618,703,417,1168,8288,3304,1718,705,351,1298);
INSERT INTO [Teams22] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,1,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,14,6,45,37,82,8628,3642,1899,589,490,1136,8528,3580,1877,601,471,1180);
INSERT INTO [Teams22] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,2,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',3,44,12,5,41,41,82,8306,3582,1735,699,497,1248,8306,3566,1728,621,370,1262);
INSERT INTO [Teams22] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,2,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',3,45,21,1,58,24,82,8390,3607,1847,653,471,1138,7965,3583,1655,617,378,1141);
INSERT INTO [Teams22] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,2,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',3,46,19,2,55,27,82,8082,3576,1854,731,361,1278,7732,3334,1901,735,427,1186);
INSERT INTO [Teams22] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,2,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',3,47,2,0,24,58,82,7997,3303,1778,620,359,1119,8422,3383,1647,678,398,1163);
INSERT INTO [Teams22] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',3,48,10,6,39,43,82,8149,3584,1859,741,373,1185,8199,3592,1910,555,463,1156);
INSERT INTO [Teams22] VALUES (17,17,'Granite Ibexes','HAV',17,'Havton','Havton Fieldhouse',17300,91,1992,2,82,83,84,85,81,'Evan Whiting',4,5,1,80,72,1550,1402,1,0,14387792,7694732,6863871,4063868,3836371,'havton.gif','havton.jpg','havton.jpg','havton_home.gif','havton_road.gif','havton_alt.gif','havton.gif',4,33,6,0,33,49,82,8337,3617,1713,566,440,1151,8537,3405,1650,555,445,1236);
INSERT INTO [Teams22] VALUES (18,18,'River Mustangs','BRY',18,'Bryhaven','Bryhaven Coliseum',18100,60,1984,2,87,88,89,90,86,'Hector Fitchham',5,2,5,79,58,673,885,6,3,8127171,1619168,181666,9354334,13683974,'bryhaven.gif','bryhaven.jpg','bryhaven.jpg','bryhaven_home.gif','bryhaven_road.gif','bryhaven_alt.gif','bryhaven.gif',4,34,9,7,37,45,82,8055,3644,1839,741,378,1293,8155,3303,1998,561,375,1264);
INSERT INTO [Teams22] VALUES (19,19,'Copper Gulls','KSF',19,'Kesfield','Kesfield Garden Hall',20100,30,1989,2,92,93,94,95,91,'Terrence Lindman',3,4,2,78,83,781,695,4,0,2689475,15628138,3419085,13232067,8516720,'kesfield.gif','kesfield.jpg','kesfield.jpg','kesfield_home.gif','kesfield_road.gif','kesfield_alt.gif','kesfield.gif',4,35,5,0,31,51,82,8613,3547,1989,701,467,1295,8863,3687,1669,748,406,1186);
INSERT INTO [Teams22] VALUES (20,20,'North Lynxes','RAV',20,'Ravmoor','Ravmoor Center',19100,88,1996,2,97,98,99,100,96,'Omar Saxton',2,4,1,80,95,678,470,3,0,10902329,14713442,113338,13150797,7125473,'ravmoor.gif','ravmoor.jpg','ravmoor.jpg','ravmoor_home.gif','ravmoor_road.gif','ravmoor_alt.gif','ravmoor.gif',4,36,13,4,43,39,82,8353,3412,1684,587,416,1140,8303,3589,1632,702,472,1201);
INSERT INTO [Teams22] VALUES (21,21,'Harbor Terns','TOR',21,'Tormoor','Tormoor Arena',17900,91,2005,2,102,103,104,105,101,'Samuel Lindridge',5,1,3,70,56,604,790,8,0,1818369,1960548,3257007,3854674,16615577,'tormoor.gif','tormoor.jpg','tormoor.jpg','tormoor_home.gif','tormoor_road.gif','tormoor_alt.gif','tormoor.gif',4,37,8,8,35,47,82,8602,3402,1610,602,449,1287,8752,3533,1798,551,383,1191);
INSERT INTO [Teams22] VALUES (22,22,'Lantern Seals','ADF',22,'Ardford','Ardford Coliseum',18400,91,2006,2,107,108,109,110,106,'Ricky Haskson',5,4,4,69,94,743,979,9,0,16359763,9460129,8494248,246906,10176883,'ardford.gif','ardford.jpg','ardford.jpg','ardford_home.gif','ardford_road.gif','ardford_alt.gif','ardford.gif',4,38,17,3,49,33,82,8471,3384,1924,667,457,1104,8271,3610,1846,667,379,1173);
CREATE TABLE [Teams16] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams16] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,1,0,19,63,82,8310,3693,1783,557,450,1278,8860,3435,1701,700,488,1212);
INSERT INTO [Teams16] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,11,3,53,29,82,8646,3585,1980,581,462,1135,8346,3436,1992,675,379,1268);
INSERT INTO [Teams16] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,2,0,19,63,82,8161,3302,1744,679,480,1145,8711,3667,1646,733,493,1279);
INSERT INTO [Teams16] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,3,0,21,61,82,8009,3482,1727,713,445,1208,8509,3475,1981,732,373,1172);
INSERT INTO [Teams16] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,8,4,41,41,82,8132,3386,1734,657,432,1183,8132,3532,1979,558,491,1255);
INSERT INTO [Teams16] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',1,38,5,0,29,53,82,8243,3555,1672,601,458,1131,8543,3647,1917,724,400,1262);
INSERT INTO [Teams16] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,1,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',1,39,15,1,63,19,82,8511,3670,1700,650,417,1249,7961,3477,1601,625,407,1256);
INSERT INTO [Teams16] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,1,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',1,40,14,2,61,21,82,8587,3419,1854,671,351,1193,8087,3372,1986,702,475,1292);
INSERT INTO [Teams16] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,2,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,6,0,29,53,82,8567,3334,1738,693,425,1212,8867,3509,1611,749,422,1139);
INSERT INTO [Teams16] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,2,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,4,0,24,58,82,8009,3538,1842,695,413,1188,8434,3686,1656,727,377,1143);
INSERT INTO [Teams16] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,2,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,7,0,40,42,82,8647,3531,1780,695,397,1126,8672,3501,1870,715,408,1103);
INSERT INTO [Teams16] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,2,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',2,44,9,0,41,41,82,8590,3613,1827,601,487,1228,8590,3663,1956,624,449,1234);
INSERT INTO [Teams16] VALUES (13,13,'Meadow Wolves','LAN',13,'Lanmoor','Lanmoor Arena',17700,100,1983,2,62,63,64,65,61,'Quincy Grovmore',5,1,1,67,58,911,647,3,0,12363925,13390854,5161279,16259061,5762306,'lanmoor.gif','lanmoor.jpg','lanmoor.jpg','lanmoor_home.gif','lanmoor_road.gif','lanmoor_alt.gif','lanmoor.gif',2,45,10,4,42,40,82,8681,3535,1952,694,353,1102,8656,3469,1886,705,359,1250);
INSERT INTO [Teams16] VALUES (14,14,'Quarry Owls','ARD',14,'Ardwick','Ardwick Arena',19200,34,1986,2,67,68,69,70,66,'Roger Eldner',2,1,1,73,55,1098,952,12,3,3605114,14593276,14735625,2642304,7608062,'ardwick.gif','ardwick.jpg','ardwick.jpg','ardwick_home.gif','ardwick_road.gif','ardwick_alt.gif','ardwick.gif',2,46,16,1,63,19,82,8471,3336,1980,568,394,1130,7921,3541,1813,667,484,1123);
INSERT INTO [Teams16] VALUES (15,15,'Mesa Moose','HAR',15,'Harmouth','Harmouth Arena',20200,57,1980,2,72,73,74,75,71,'Jordan Hollisman',1,5,3,63,82,788,1262,6,0,9855698,7524223,10509171,5612761,1622128,'harmouth.gif','harmouth.jpg','harmouth.jpg','harmouth_home.gif','harmouth_road.gif','harmouth_alt.gif','harmouth.gif',2,47,13,2,58,24,82,8366,3667,1600,582,424,1184,7941,3655,1752,728,466,1125);
INSERT INTO [Teams16] VALUES (16,16,'Night Lions','PLL',16,'Pelland','Pelland Garden Hall',17300,109,1987,2,77,78,79,80,76,'Seth Blayman',4,5,3,78,59,844,632,1,0,6571767,5087160,9321441,12331857,11256203,'pelland.gif','pelland.jpg','pelland.jpg','pelland_home.gif','pelland_road.gif','pelland_alt.gif','pelland.gif',2,48,12,3,53,29,82,8559,3651,1714,695,434,1205,8259,3391,1988,698,438,1155);
CREATE TABLE [Teams12] (
  [TeamID] INT DEFAULT 0,
  [OrigID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [Affiliate] INT DEFAULT 0,
  [DraftOrder] INT DEFAULT 0,
  [PlayoffSeed] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [TeamG] INT DEFAULT 0,
  [TeamPts] INT DEFAULT 0,
  [TeamReb] INT DEFAULT 0,
  [TeamAst] INT DEFAULT 0,
  [TeamStl] INT DEFAULT 0,
  [TeamBlk] INT DEFAULT 0,
  [TeamTOs] INT DEFAULT 0,
  [OppPts] INT DEFAULT 0,
  [OppReb] INT DEFAULT 0,
  [OppAst] INT DEFAULT 0,
  [OppStl] INT DEFAULT 0,
  [OppBlk] INT DEFAULT 0,
  [OppTOs] INT DEFAULT 0
);
INSERT INTO [Teams12] VALUES (1,1,'Dusk Hares','BEL',1,'Belland','Belland Garden Hall',20500,98,1978,1,2,3,4,5,1,'Chad Wickton',1,3,5,78,75,791,1095,10,0,9443384,8391210,12050023,4954731,832187,'belland.gif','belland.jpg','belland.jpg','belland_home.gif','belland_road.gif','belland_alt.gif','belland.gif',1,33,6,0,40,42,82,8272,3529,1992,604,459,1127,8297,3437,1876,726,428,1153);
INSERT INTO [Teams12] VALUES (2,2,'Frost Hounds','FEN',2,'Fenridge','Fenridge Arena',18700,56,1972,1,7,8,9,10,6,'Gary Fairing',1,2,5,65,70,339,809,7,0,3805692,10655936,14108387,1594129,8672636,'fenridge.gif','fenridge.jpg','fenridge.jpg','fenridge_home.gif','fenridge_road.gif','fenridge_alt.gif','fenridge.gif',1,34,4,0,33,49,82,8575,3311,1976,733,419,1154,8775,3569,1701,614,433,1171);
INSERT INTO [Teams12] VALUES (3,3,'Gale Herons','KES',3,'Kessprings','Kessprings Coliseum',19600,87,1972,1,12,13,14,15,11,'Simon Tullstead',2,2,4,66,91,648,418,5,0,217369,13854297,14379373,16710259,9419990,'kessprings.gif','kessprings.jpg','kessprings.jpg','kessprings_home.gif','kessprings_road.gif','kessprings_alt.gif','kessprings.gif',1,35,3,0,28,54,82,8120,3310,1776,660,433,1129,8445,3365,1604,670,417,1232);
INSERT INTO [Teams12] VALUES (4,4,'Indigo Cats','PEL',4,'Pelcrest','Pelcrest Arena',19100,31,1998,1,17,18,19,20,16,'Carter Saxer',4,3,5,79,86,1392,1806,10,3,5094096,9781370,13029704,10235093,12482013,'pelcrest.gif','pelcrest.jpg','pelcrest.jpg','pelcrest_home.gif','pelcrest_road.gif','pelcrest_alt.gif','pelcrest.gif',1,36,9,2,49,33,82,8295,3385,1698,606,369,1236,8095,3535,1855,666,438,1258);
INSERT INTO [Teams12] VALUES (5,5,'Cobalt Elks','OAK',5,'Oakford','Oakford Fieldhouse',18000,41,1995,1,22,23,24,25,21,'Floyd Wendlow',2,5,1,79,64,669,1135,6,3,354093,653016,16758438,4014876,4909696,'oakford.gif','oakford.jpg','oakford.jpg','oakford_home.gif','oakford_road.gif','oakford_alt.gif','oakford.gif',1,37,2,0,25,57,82,8350,3490,1672,554,479,1180,8750,3474,1875,584,446,1134);
INSERT INTO [Teams12] VALUES (6,6,'Velvet Jackals','TAM',6,'Tamport','Tamport Center',20700,72,1998,1,27,28,29,30,26,'Anthony Fairick',4,4,5,59,85,478,834,7,1,4252035,3632175,373088,350708,4106429,'tamport.gif','tamport.jpg','tamport.jpg','tamport_home.gif','tamport_road.gif','tamport_alt.gif','tamport.gif',1,38,12,1,60,22,82,7973,3620,1758,735,399,1187,7498,3649,1836,663,477,1160);
INSERT INTO [Teams12] VALUES (7,7,'Iron Otters','MAR',7,'Marburg','Marburg Center',18300,60,1992,2,32,33,34,35,31,'Ethan Garrer',4,3,4,70,87,750,1218,3,0,5519567,4780095,12279820,6944928,15994927,'marburg.gif','marburg.jpg','marburg.jpg','marburg_home.gif','marburg_road.gif','marburg_alt.gif','marburg.gif',2,39,7,0,42,40,82,8577,3333,1888,655,382,1254,8552,3690,1651,691,360,1281);
INSERT INTO [Teams12] VALUES (8,8,'Timber Ospreys','VAL',8,'Valwater','Valwater Coliseum',19500,35,1990,2,37,38,39,40,36,'Felix Dunlow',1,2,2,80,95,774,1194,12,3,15281114,5613879,6074548,7191120,15483013,'valwater.gif','valwater.jpg','valwater.jpg','valwater_home.gif','valwater_road.gif','valwater_alt.gif','valwater.gif',2,40,5,0,35,47,82,8678,3306,1955,600,429,1200,8828,3675,1998,748,408,1242);
INSERT INTO [Teams12] VALUES (9,9,'Drift Cranes','NOR',9,'Norvale','Norvale Coliseum',18100,116,1975,2,42,43,44,45,41,'Stefan Fairing',2,4,1,58,90,858,536,5,0,5542540,3426712,9761888,4080519,5454203,'norvale.gif','norvale.jpg','norvale.jpg','norvale_home.gif','norvale_road.gif','norvale_alt.gif','norvale.gif',2,41,8,0,47,35,82,8107,3379,1939,666,388,1135,7957,3355,1734,633,455,1276);
INSERT INTO [Teams12] VALUES (10,10,'Marsh Coyotes','WES',10,'Wesfield','Wesfield Coliseum',19500,76,1999,2,47,48,49,50,46,'Theo Hallow',4,4,2,80,88,515,633,6,1,8653682,11227587,1591102,3552267,11082931,'wesfield.gif','wesfield.jpg','wesfield.jpg','wesfield_home.gif','wesfield_road.gif','wesfield_alt.gif','wesfield.gif',2,42,11,1,57,25,82,8454,3564,1913,611,406,1123,8054,3510,1830,639,482,1112);
INSERT INTO [Teams12] VALUES (11,11,'Juniper Boars','QUA',11,'Quargate','Quargate Center',17800,86,2001,2,52,53,54,55,51,'Philip Newbing',3,2,5,56,78,1258,1530,2,0,16196528,12000400,11847007,4794253,1161212,'quargate.gif','quargate.jpg','quargate.jpg','quargate_home.gif','quargate_road.gif','quargate_alt.gif','quargate.gif',2,43,1,0,22,60,82,8085,3310,1695,691,458,1255,8560,3696,1910,719,437,1201);
INSERT INTO [Teams12] VALUES (12,12,'Prairie Bison','KSB',12,'Kesburg','Kesburg Coliseum',18900,90,1981,2,57,58,59,60,56,'Seth Nashford',5,3,4,81,71,507,313,1,0,6709566,7835778,8529038,2149933,14755167,'kesburg.gif','kesburg.jpg','kesburg.jpg','kesburg_home.gif','kesburg_road.gif','kesburg_alt.gif','kesburg.gif',2,44,10,2,54,28,82,8634,3333,1952,743,488,1148,8309,3675,1840,750,491,1128);
CREATE TABLE [TeamsD] (
  [TeamID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE
);
INSERT INTO [TeamsD] VALUES (33,'Sparrows','PLB',31,'Pelburg','Pelburg Arena',5300,93,2004,1,152,153,154,155,151,'Noah Ashmore',3,2,3,48,91,188,196,3,0,13939113,1090880,3163797,6194971,5457614,'pelburg.gif','pelburg.jpg','pelburg.jpg','pelburg_home.gif','pelburg_road.gif','pelburg_alt.gif','pelburg.gif');
INSERT INTO [TeamsD] VALUES (34,'Pilots','FLH',32,'Falhaven','Falhaven Center',7700,49,1975,1,157,158,159,160,156,'Spencer Hollisson',2,4,5,43,90,172,116,1,0,14001173,12716341,8931900,7697860,6413991,'falhaven.gif','falhaven.jpg','falhaven.jpg','falhaven_home.gif','falhaven_road.gif','falhaven_alt.gif','falhaven.gif');
INSERT INTO [TeamsD] VALUES (35,'Miners','OKD',33,'Oakdale','Oakdale Garden Hall',4200,40,1976,1,162,163,164,165,161,'Dominic Newbing',4,3,2,38,87,139,197,3,0,7228618,10293380,11473232,3895718,1161134,'oakdale.gif','oakdale.jpg','oakdale.jpg','oakdale_home.gif','oakdale_road.gif','oakdale_alt.gif','oakdale.gif');
INSERT INTO [TeamsD] VALUES (36,'Drovers','NRM',34,'Normouth','Normouth Arena',4200,120,1986,1,167,168,169,170,166,'Demetrius Eldner',5,5,1,45,62,129,159,3,0,7659839,5607193,7951712,8533777,10171247,'normouth.gif','normouth.jpg','normouth.jpg','normouth_home.gif','normouth_road.gif','normouth_alt.gif','normouth.gif');
INSERT INTO [TeamsD] VALUES (37,'Millers','HVP',35,'Havport','Havport Coliseum',7900,96,2001,1,172,173,174,175,171,'Vernon Hollisham',5,5,3,36,88,219,165,1,0,1193347,13836972,12750497,10912074,12920719,'havport.gif','havport.jpg','havport.jpg','havport_home.gif','havport_road.gif','havport_alt.gif','havport.gif');
INSERT INTO [TeamsD] VALUES (38,'Rangers','CLM',36,'Calmoor','Calmoor Fieldhouse',7300,55,1995,2,177,178,179,180,176,'Wayne Pellner',1,2,4,31,69,83,61,0,0,13337858,12714780,840954,2069255,4505857,'calmoor.gif','calmoor.jpg','calmoor.jpg','calmoor_home.gif','calmoor_road.gif','calmoor_alt.gif','calmoor.gif');
INSERT INTO [TeamsD] VALUES (39,'Tinkers','LOR',37,'Lorton','Lorton Coliseum',5200,115,1995,2,182,183,184,185,181,'Vernon Craneworth',3,1,1,41,57,92,100,2,0,15775785,2712456,15237568,11092648,10519800,'lorton.gif','lorton.jpg','lorton.jpg','lorton_home.gif','lorton_road.gif','lorton_alt.gif','lorton.gif');
INSERT INTO [TeamsD] VALUES (40,'Riveters','CLC',38,'Calcrest','Calcrest Center',7600,43,1997,2,187,188,189,190,186,'Jack Newbridge',2,1,3,41,80,173,211,1,0,2358597,10591876,12264112,11474993,3395192,'calcrest.gif','calcrest.jpg','calcrest.jpg','calcrest_home.gif','calcrest_road.gif','calcrest_alt.gif','calcrest.gif');
INSERT INTO [TeamsD] VALUES (41,'Anglers','ASH',39,'Ashford','Ashford Garden Hall',5300,45,2001,2,192,193,194,195,191,'Warren Fairlow',5,3,3,45,66,139,101,2,0,14444098,12146639,7594421,9156553,4957903,'ashford.gif','ashford.jpg','ashford.jpg','ashford_home.gif','ashford_road.gif','ashford_alt.gif','ashford.gif');
INSERT INTO [TeamsD] VALUES (42,'Ferrymen','DRM',40,'Dormoor','Dormoor Coliseum',5800,99,1974,2,197,198,199,200,196,'Carter Kirbson',1,5,2,46,88,81,111,0,0,5051270,4435131,10636588,6958579,4010116,'dormoor.gif','dormoor.jpg','dormoor.jpg','dormoor_home.gif','dormoor_road.gif','dormoor_alt.gif','dormoor.gif');
INSERT INTO [TeamsD] VALUES (43,'Smiths','FNT',41,'Fenton','Fenton Coliseum',7000,34,2005,3,202,203,204,205,201,'Caleb Morland',5,3,3,48,63,33,63,0,0,3592316,8760682,11339011,9629523,1494128,'fenton.gif','fenton.jpg','fenton.jpg','fenton_home.gif','fenton_road.gif','fenton_alt.gif','fenton.gif');
INSERT INTO [TeamsD] VALUES (44,'Loggers','PLM',42,'Pelmouth','Pelmouth Arena',6900,90,1979,3,207,208,209,210,206,'Adrian Radham',5,3,5,38,66,215,169,2,0,2189701,10139047,15556187,1809567,12159156,'pelmouth.gif','pelmouth.jpg','pelmouth.jpg','pelmouth_home.gif','pelmouth_road.gif','pelmouth_alt.gif','pelmouth.gif');
INSERT INTO [TeamsD] VALUES (45,'Trappers','HOL',43,'Holford','Holford Coliseum',5100,80,1995,3,212,213,214,215,211,'Oliver Galeford',3,4,4,41,66,126,114,2,0,3293081,14336121,16083161,6494098,13664429,'holford.gif','holford.jpg','holford.jpg','holford_home.gif','holford_road.gif','holford_alt.gif','holford.gif');
INSERT INTO [TeamsD] VALUES (46,'Coopers','LNF',44,'Lanfield','Lanfield Garden Hall',5800,38,1978,3,217,218,219,220,216,'Wesley Jastton',4,4,1,33,90,145,191,3,0,11535280,5962832,11809531,13642049,2990317,'lanfield.gif','lanfield.jpg','lanfield.jpg','lanfield_home.gif','lanfield_road.gif','lanfield_alt.gif','lanfield.gif');
INSERT INTO [TeamsD] VALUES (47,'Masons','MRC',45,'Marcrest','Marcrest Arena',7800,68,1989,3,222,223,224,225,221,'Randall Quillley',5,4,3,47,61,40,56,1,0,14909373,6432017,6784900,15036623,1032219,'marcrest.gif','marcrest.jpg','marcrest.jpg','marcrest_home.gif','marcrest_road.gif','marcrest_alt.gif','marcrest.gif');
INSERT INTO [TeamsD] VALUES (48,'Tanners','KTM',46,'Ketmouth','Ketmouth Garden Hall',6200,108,1976,3,227,228,229,230,226,'Roger Trebridge',4,2,5,37,86,197,187,3,0,3231717,8469178,5191110,13652128,4657371,'ketmouth.gif','ketmouth.jpg','ketmouth.jpg','ketmouth_home.gif','ketmouth_road.gif','ketmouth_alt.gif','ketmouth.gif');
CREATE TABLE [TeamsEuro] (
  [TeamID] INT DEFAULT 0,
  [TeamName] TEXT COLLATE NOCASE,
  [TeamAbbrev] TEXT COLLATE NOCASE,
  [CityID] INT DEFAULT 0,
  [CityName] TEXT COLLATE NOCASE,
  [Arena] TEXT COLLATE NOCASE,
  [Capacity] INT DEFAULT 0,
  [ExecutiveSeats] INT DEFAULT 0,
  [YearBuilt] INT DEFAULT 0,
  [ConferenceID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [Coach2ID] INT DEFAULT 0,
  [Coach3ID] INT DEFAULT 0,
  [Coach4ID] INT DEFAULT 0,
  [GMID] INT DEFAULT 0,
  [OwnerName] TEXT COLLATE NOCASE,
  [OwnerPatience] INT DEFAULT 0,
  [OwnerSpend] INT DEFAULT 0,
  [OwnerWin] INT DEFAULT 0,
  [Overall] INT DEFAULT 0,
  [TeamFansPct] INT DEFAULT 0,
  [TeamWins] INT DEFAULT 0,
  [TeamLosses] INT DEFAULT 0,
  [TeamPlayoffs] INT DEFAULT 0,
  [TeamChampionships] INT DEFAULT 0,
  [PrimeColor] INT DEFAULT 0,
  [SecondColor] INT DEFAULT 0,
  [HomeNoColor] INT DEFAULT 0,
  [AwayNoColor] INT DEFAULT 0,
  [AltNoColor] INT DEFAULT 0,
  [LogoPath] TEXT COLLATE NOCASE,
  [BannerPath] TEXT COLLATE NOCASE,
  [CourtPath] TEXT COLLATE NOCASE,
  [HomeJerseyPath] TEXT COLLATE NOCASE,
  [AwayJerseyPath] TEXT COLLATE NOCASE,
  [AltJerseyPath] TEXT COLLATE NOCASE,
  [RetiredJerseyPath] TEXT COLLATE NOCASE,
  [Country] INT DEFAULT 0,
  [EuroComp] INT DEFAULT 0
);
INSERT INTO [TeamsEuro] VALUES (49,'Comets','SAR',47,'Sarana','Sarana Garden Hall',14300,112,1976,3,0,0,0,0,0,'Radek Petinic',2,1,3,75,86,0,0,0,0,11578903,5187442,9111928,13864414,14737172,'sarana.gif','sarana.jpg','sarana.jpg','sarana_home.gif','sarana_road.gif','sarana_alt.gif','sarana.gif',7,1);
INSERT INTO [TeamsEuro] VALUES (50,'Hawks','LUB',48,'Lubalia','Lubalia Garden Hall',10200,106,1997,3,0,0,0,0,0,'Radek Dranak',3,5,2,49,86,0,0,0,0,8937038,5779854,6630660,658944,9314237,'lubalia.gif','lubalia.jpg','lubalia.jpg','lubalia_home.gif','lubalia_road.gif','lubalia_alt.gif','lubalia.gif',15,1);
INSERT INTO [TeamsEuro] VALUES (51,'Bulls','TAR',49,'Tarenne','Tarenne Fieldhouse',4600,64,2005,3,0,0,0,0,0,'Boromir Stanovic',3,3,4,73,78,0,0,0,0,3363320,15678185,4151086,4795647,12622903,'tarenne.gif','tarenne.jpg','tarenne.jpg','tarenne_home.gif','tarenne_road.gif','tarenne_alt.gif','tarenne.gif',16,1);
INSERT INTO [TeamsEuro] VALUES (52,'Giants','VES',50,'Vesovo','Vesovo Garden Hall',5500,116,1985,3,0,0,0,0,0,'Ludislav Petinic',1,4,4,60,78,0,0,0,0,2001453,16065744,1367158,12877552,3397755,'vesovo.gif','vesovo.jpg','vesovo.jpg','vesovo_home.gif','vesovo_road.gif','vesovo_alt.gif','vesovo.gif',7,2);
INSERT INTO [TeamsEuro] VALUES (53,'Wolves','LIS',51,'Lisana','Lisana Garden Hall',4800,54,1989,3,0,0,0,0,0,'Branas Dranak',5,4,4,77,72,0,0,0,0,2877045,13901329,8087740,10041035,2644300,'lisana.gif','lisana.jpg','lisana.jpg','lisana_home.gif','lisana_road.gif','lisana_alt.gif','lisana.gif',15,2);
INSERT INTO [TeamsEuro] VALUES (54,'Titans','MIR',52,'Mirgrad','Mirgrad Center',5600,31,1981,3,0,0,0,0,0,'Zorek Stanic',5,1,5,44,80,0,0,0,0,11798976,13832631,14013762,2052851,14089854,'mirgrad.gif','mirgrad.jpg','mirgrad.jpg','mirgrad_home.gif','mirgrad_road.gif','mirgrad_alt.gif','mirgrad.gif',16,2);
INSERT INTO [TeamsEuro] VALUES (55,'Eagles','TRE',53,'Treburg','Treburg Arena',9000,66,2006,3,0,0,0,0,0,'Zoras Petinic',3,3,3,70,95,0,0,0,0,933564,12316084,6984285,15850975,9357724,'treburg.gif','treburg.jpg','treburg.jpg','treburg_home.gif','treburg_road.gif','treburg_alt.gif','treburg.gif',7,2);
INSERT INTO [TeamsEuro] VALUES (56,'Bears','LBE',54,'Lubenza','Lubenza Center',12300,34,1993,3,0,0,0,0,0,'Stanan Jelovic',2,5,2,72,93,0,0,0,0,5805624,581623,4274723,10738807,10150405,'lubenza.gif','lubenza.jpg','lubenza.jpg','lubenza_home.gif','lubenza_road.gif','lubenza_alt.gif','lubenza.gif',15,0);
INSERT INTO [TeamsEuro] VALUES (57,'Giants','PAL',55,'Palets','Palets Garden Hall',6100,98,1997,4,0,0,0,0,0,'Thanoas Angegiannis',1,3,5,53,59,0,0,0,0,1859445,2552554,4349513,3177656,2257672,'palets.gif','palets.jpg','palets.jpg','palets_home.gif','palets_road.gif','palets_alt.gif','palets.gif',10,1);
INSERT INTO [TeamsEuro] VALUES (58,'Knights','RVI',56,'Ravino','Ravino Center',12800,33,2000,4,0,0,0,0,0,'Emlan Demdag',3,3,2,50,88,0,0,0,0,9937095,16190290,10315468,12494725,15837006,'ravino.gif','ravino.jpg','ravino.jpg','ravino_home.gif','ravino_road.gif','ravino_alt.gif','ravino.gif',18,1);
INSERT INTO [TeamsEuro] VALUES (59,'Hawks','VSB',57,'Vesburg','Vesburg Coliseum',15000,35,2008,4,0,0,0,0,0,'Iliavros Lykogiannis',2,2,3,78,74,0,0,0,0,4589883,12130888,3554892,1170719,14616143,'vesburg.gif','vesburg.jpg','vesburg.jpg','vesburg_home.gif','vesburg_road.gif','vesburg_alt.gif','vesburg.gif',10,1);
INSERT INTO [TeamsEuro] VALUES (60,'Knights','DRA',58,'Draice','Draice Center',14500,110,1998,4,0,0,0,0,0,'Kaanem Guroglu',3,5,1,51,86,0,0,0,0,3687947,13194024,5005514,16680215,9280759,'draice.gif','draice.jpg','draice.jpg','draice_home.gif','draice_road.gif','draice_alt.gif','draice.gif',18,2);
INSERT INTO [TeamsEuro] VALUES (61,'Bears','NOV',59,'Novessa','Novessa Arena',7700,23,1987,4,0,0,0,0,0,'Iliavros Halkitsis',5,3,3,64,89,0,0,0,0,14287420,11052195,8864725,15532509,5872427,'novessa.gif','novessa.jpg','novessa.jpg','novessa_home.gif','novessa_road.gif','novessa_alt.gif','novessa.gif',10,2);
INSERT INTO [TeamsEuro] VALUES (62,'Titans','VSI',60,'Vesijo','Vesijo Garden Hall',4700,112,1988,4,0,0,0,0,0,'Emlan Karmaz',1,3,5,45,87,0,0,0,0,476997,9852352,984692,591290,2427452,'vesijo.gif','vesijo.jpg','vesijo.jpg','vesijo_home.gif','vesijo_road.gif','vesijo_alt.gif','vesijo.gif',18,2);
INSERT INTO [TeamsEuro] VALUES (63,'Falcons','PLO',61,'Palovo','Palovo Arena',13900,91,1979,4,0,0,0,0,0,'Thanonis Lykogiannis',1,3,1,58,90,0,0,0,0,3054039,10696024,4373962,436253,6751249,'palovo.gif','palovo.jpg','palovo.jpg','palovo_home.gif','palovo_road.gif','palovo_alt.gif','palovo.gif',10,2);
INSERT INTO [TeamsEuro] VALUES (64,'Lions','TRI',62,'Tarice','Tarice Garden Hall',15300,68,1982,4,0,0,0,0,0,'Emga Arsmaz',5,1,5,53,69,0,0,0,0,342399,6047410,16661484,5625448,604052,'tarice.gif','tarice.jpg','tarice.jpg','tarice_home.gif','tarice_road.gif','tarice_alt.gif','tarice.gif',18,0);
INSERT INTO [TeamsEuro] VALUES (65,'Griffins','TEE',63,'Treenne','Treenne Fieldhouse',15700,113,1998,5,0,0,0,0,0,'Egars Sabevicius',2,1,1,47,58,0,0,0,0,10139437,6844396,6431517,6611267,16265109,'treenne.gif','treenne.jpg','treenne.jpg','treenne_home.gif','treenne_road.gif','treenne_alt.gif','treenne.gif',12,1);
INSERT INTO [TeamsEuro] VALUES (66,'Stallions','TOL',64,'Tolburg','Tolburg Arena',10600,37,2003,5,0,0,0,0,0,'Arvunas Mackauskas',5,5,5,43,70,0,0,0,0,6461288,14074079,12189229,14513964,4995195,'tolburg.gif','tolburg.jpg','tolburg.jpg','tolburg_home.gif','tolburg_road.gif','tolburg_alt.gif','tolburg.gif',20,1);
INSERT INTO [TeamsEuro] VALUES (67,'Titans','TEA',65,'Treana','Treana Arena',7200,67,1980,5,0,0,0,0,0,'Rimaras Mackauskas',5,4,4,77,95,0,0,0,0,2889908,3941353,3794983,7538483,15261269,'treana.gif','treana.jpg','treana.jpg','treana_home.gif','treana_road.gif','treana_alt.gif','treana.gif',12,1);
INSERT INTO [TeamsEuro] VALUES (68,'Bulls','VEL',66,'Velburg','Velburg Coliseum',15500,84,1991,5,0,0,0,0,0,'Dovius Mackonis',3,5,4,45,83,0,0,0,0,1730117,3530601,3248886,15046670,6602901,'velburg.gif','velburg.jpg','velburg.jpg','velburg_home.gif','velburg_road.gif','velburg_alt.gif','velburg.gif',20,2);
INSERT INTO [TeamsEuro] VALUES (69,'Sailors','PLI',67,'Palijo','Palijo Garden Hall',5100,53,1977,5,0,0,0,0,0,'Rimars Mackauskas',5,5,2,55,66,0,0,0,0,859037,9511684,6240822,3740385,8791922,'palijo.gif','palijo.jpg','palijo.jpg','palijo_home.gif','palijo_road.gif','palijo_alt.gif','palijo.gif',12,2);
INSERT INTO [TeamsEuro] VALUES (70,'Knights','DAI',68,'Draica','Draica Coliseum',13400,26,2006,5,0,0,0,0,0,'Dovius Kazauskas',3,5,5,53,57,0,0,0,0,1448659,7387564,12972985,15972620,13819525,'draica.gif','draica.jpg','draica.jpg','draica_home.gif','draica_road.gif','draica_alt.gif','draica.gif',20,2);
INSERT INTO [TeamsEuro] VALUES (71,'Comets','TAA',69,'Tarenza','Tarenza Arena',7200,30,1992,5,0,0,0,0,0,'Krisis Petietis',2,4,3,71,58,0,0,0,0,1790397,10751756,9384349,3171529,6882348,'tarenza.gif','tarenza.jpg','tarenza.jpg','tarenza_home.gif','tarenza_road.gif','tarenza_alt.gif','tarenza.gif',12,0);
INSERT INTO [TeamsEuro] VALUES (72,'Griffins','KOR',70,'Koressa','Koressa Fieldhouse',11000,86,1978,5,0,0,0,0,0,'Rimius Mackauskas',2,2,3,41,83,0,0,0,0,9037110,5165457,15453554,12083406,11850822,'koressa.gif','koressa.jpg','koressa.jpg','koressa_home.gif','koressa_road.gif','koressa_alt.gif','koressa.gif',20,0);
INSERT INTO [TeamsEuro] VALUES (73,'Comets','LSA',71,'Lisava','Lisava Center',4200,115,1986,6,0,0,0,0,0,'Raikas Weinhardt',2,1,2,49,76,0,0,0,0,10027809,8196972,9458278,4008571,8924889,'lisava.gif','lisava.jpg','lisava.jpg','lisava_home.gif','lisava_road.gif','lisava_alt.gif','lisava.gif',9,1);
INSERT INTO [TeamsEuro] VALUES (74,'Bulls','GOR',72,'Gorburg','Gorburg Fieldhouse',6800,64,1995,6,0,0,0,0,0,'Pioper Dabalski',1,4,4,56,84,0,0,0,0,2373146,1214560,11830192,2471808,1507157,'gorburg.gif','gorburg.jpg','gorburg.jpg','gorburg_home.gif','gorburg_road.gif','gorburg_alt.gif','gorburg.gif',25,1);
INSERT INTO [TeamsEuro] VALUES (75,'Pirates','PAG',73,'Palburg','Palburg Coliseum',15400,82,1972,6,0,0,0,0,0,'Mattd Hoffhardt',4,4,5,78,85,0,0,0,0,3115525,13996424,4350640,4044729,8605194,'palburg.gif','palburg.jpg','palburg.jpg','palburg_home.gif','palburg_road.gif','palburg_alt.gif','palburg.gif',9,1);
INSERT INTO [TeamsEuro] VALUES (76,'Wolves','NVA',74,'Novara','Novara Coliseum',5700,78,1982,6,0,0,0,0,0,'Wojciech Szyminski',3,4,2,54,91,0,0,0,0,15739486,12795835,8099658,7430556,1251422,'novara.gif','novara.jpg','novara.jpg','novara_home.gif','novara_road.gif','novara_alt.gif','novara.gif',25,2);
INSERT INTO [TeamsEuro] VALUES (77,'Tigers','ZEL',75,'Zelburg','Zelburg Arena',10000,90,1987,6,0,0,0,0,0,'Stefrik Linder',3,3,4,69,95,0,0,0,0,6955710,14702881,6842833,8624768,12157927,'zelburg.gif','zelburg.jpg','zelburg.jpg','zelburg_home.gif','zelburg_road.gif','zelburg_alt.gif','zelburg.gif',9,2);
INSERT INTO [TeamsEuro] VALUES (78,'Hawks','SOL',76,'Solora','Solora Garden Hall',5600,103,1995,6,0,0,0,0,0,'Wojciech Lewak',4,1,1,79,74,0,0,0,0,9898322,8291083,4303243,14744515,16736720,'solora.gif','solora.jpg','solora.jpg','solora_home.gif','solora_road.gif','solora_alt.gif','solora.gif',25,2);
INSERT INTO [TeamsEuro] VALUES (79,'Tigers','TRA',77,'Tarava','Tarava Garden Hall',7300,69,2005,6,0,0,0,0,0,'Raikas Schinger',2,1,4,69,62,0,0,0,0,78946,12940368,6485198,5509638,14756013,'tarava.gif','tarava.jpg','tarava.jpg','tarava_home.gif','tarava_road.gif','tarava_alt.gif','tarava.gif',9,0);
INSERT INTO [TeamsEuro] VALUES (80,'Comets','DRO',78,'Draijo','Draijo Garden Hall',12300,74,2001,6,0,0,0,0,0,'Wojciech Lewak',4,3,2,80,63,0,0,0,0,2536695,16343253,3371232,2277045,10831335,'draijo.gif','draijo.jpg','draijo.jpg','draijo_home.gif','draijo_road.gif','draijo_alt.gif','draijo.gif',25,0);
INSERT INTO [TeamsEuro] VALUES (81,'Comets','TLO',79,'Tolora','Tolora Garden Hall',10500,105,1982,7,0,0,0,0,0,'Gaelent Lebet',4,2,5,72,72,0,0,0,0,1147934,1732011,8718906,1234623,7299899,'tolora.gif','tolora.jpg','tolora.jpg','tolora_home.gif','tolora_road.gif','tolora_alt.gif','tolora.gif',8,1);
INSERT INTO [TeamsEuro] VALUES (82,'Bulls','KRO',80,'Korovo','Korovo Arena',15100,47,2007,7,0,0,0,0,0,'Boraut Girier',3,3,2,72,93,0,0,0,0,8468223,9692680,9211918,8283226,4739891,'korovo.gif','korovo.jpg','korovo.jpg','korovo_home.gif','korovo_road.gif','korovo_alt.gif','korovo.gif',8,1);
INSERT INTO [TeamsEuro] VALUES (83,'Tigers','TNA',81,'Tarana','Tarana Garden Hall',10500,57,1973,7,0,0,0,0,0,'Mickaut Marcelle',3,3,2,54,79,0,0,0,0,9062545,7660114,4916423,10683218,3812957,'tarana.gif','tarana.jpg','tarana.jpg','tarana_home.gif','tarana_road.gif','tarana_alt.gif','tarana.gif',8,1);
INSERT INTO [TeamsEuro] VALUES (84,'Knights','KER',82,'Kerets','Kerets Coliseum',7600,32,1991,7,0,0,0,0,0,'Juline Martier',4,3,1,61,89,0,0,0,0,8318066,1425961,2883952,2694194,2408091,'kerets.gif','kerets.jpg','kerets.jpg','kerets_home.gif','kerets_road.gif','kerets_alt.gif','kerets.gif',8,2);
INSERT INTO [TeamsEuro] VALUES (85,'Dragons','TEI',83,'Treijo','Treijo Arena',15900,74,1976,7,0,0,0,0,0,'Nicoien Girier',2,4,2,42,77,0,0,0,0,467342,16279003,2152260,1001268,3443488,'treijo.gif','treijo.jpg','treijo.jpg','treijo_home.gif','treijo_road.gif','treijo_alt.gif','treijo.gif',8,2);
INSERT INTO [TeamsEuro] VALUES (86,'Griffins','OST',84,'Ostica','Ostica Garden Hall',11600,20,2001,7,0,0,0,0,0,'Gaelent Dubois',2,3,5,49,93,0,0,0,0,13593971,5634755,3294065,3336479,14069471,'ostica.gif','ostica.jpg','ostica.jpg','ostica_home.gif','ostica_road.gif','ostica_alt.gif','ostica.gif',8,2);
INSERT INTO [TeamsEuro] VALUES (87,'Titans','NVI',85,'Novica','Novica Coliseum',11500,94,1995,7,0,0,0,0,0,'Quentent Rousselle',4,1,5,78,93,0,0,0,0,4481431,7080964,13369312,1197110,4726221,'novica.gif','novica.jpg','novica.jpg','novica_home.gif','novica_road.gif','novica_alt.gif','novica.gif',8,0);
INSERT INTO [TeamsEuro] VALUES (88,'Sailors','VSA',86,'Vesana','Vesana Coliseum',11100,66,1985,7,0,0,0,0,0,'Nicoien Lebet',4,1,3,78,83,0,0,0,0,8957552,2295723,12633075,12414165,9984996,'vesana.gif','vesana.jpg','vesana.jpg','vesana_home.gif','vesana_road.gif','vesana_alt.gif','vesana.gif',8,0);
INSERT INTO [TeamsEuro] VALUES (89,'Stallions','OTA',87,'Ostana','Ostana Arena',9000,70,2003,8,0,0,0,0,0,'Matti Vittari',2,5,1,70,79,0,0,0,0,1536555,10276351,3615656,14719414,9342649,'ostana.gif','ostana.jpg','ostana.jpg','ostana_home.gif','ostana_road.gif','ostana_alt.gif','ostana.gif',11,1);
INSERT INTO [TeamsEuro] VALUES (90,'Hawks','SLI',88,'Solijo','Solijo Center',12500,22,1987,8,0,0,0,0,0,'Gianele Vittari',5,1,5,70,89,0,0,0,0,7105162,3885160,10949635,7053375,9458141,'solijo.gif','solijo.jpg','solijo.jpg','solijo_home.gif','solijo_road.gif','solijo_alt.gif','solijo.gif',11,1);
INSERT INTO [TeamsEuro] VALUES (91,'Bears','BRA',89,'Braora','Braora Coliseum',13900,111,1985,8,0,0,0,0,0,'Daniardo Lombari',5,5,5,45,83,0,0,0,0,3670773,11315313,12056834,15891548,9143268,'braora.gif','braora.jpg','braora.jpg','braora_home.gif','braora_road.gif','braora_alt.gif','braora.gif',11,1);
INSERT INTO [TeamsEuro] VALUES (92,'Hawks','RIN',90,'Rinenza','Rinenza Arena',5600,57,1992,8,0,0,0,0,0,'Matti Marinini',2,1,1,48,85,0,0,0,0,1807561,15807308,14060188,10913412,12414596,'rinenza.gif','rinenza.jpg','rinenza.jpg','rinenza_home.gif','rinenza_road.gif','rinenza_alt.gif','rinenza.gif',11,2);
INSERT INTO [TeamsEuro] VALUES (93,'Lions','MRE',91,'Marenne','Marenne Arena',10200,41,2001,8,0,0,0,0,0,'Daniardo Vittari',1,3,2,53,64,0,0,0,0,11185482,9665589,5214801,2813152,15620254,'marenne.gif','marenne.jpg','marenne.jpg','marenne_home.gif','marenne_road.gif','marenne_alt.gif','marenne.gif',11,2);
INSERT INTO [TeamsEuro] VALUES (94,'Hawks','RNE',92,'Rinessa','Rinessa Coliseum',6000,60,1988,8,0,0,0,0,0,'Alesea Marinini',3,2,1,76,84,0,0,0,0,7370359,15865274,10213249,9628629,5778274,'rinessa.gif','rinessa.jpg','rinessa.jpg','rinessa_home.gif','rinessa_road.gif','rinessa_alt.gif','rinessa.gif',11,2);
INSERT INTO [TeamsEuro] VALUES (95,'Sharks','TVA',93,'Treava','Treava Coliseum',4600,77,1992,8,0,0,0,0,0,'Daniardo Vittari',4,2,2,66,74,0,0,0,0,11279454,16593829,8264754,15669074,11053841,'treava.gif','treava.jpg','treava.jpg','treava_home.gif','treava_road.gif','treava_alt.gif','treava.gif',11,0);
INSERT INTO [TeamsEuro] VALUES (96,'Knights','SRE',94,'Sarets','Sarets Arena',11400,106,1995,8,0,0,0,0,0,'Danio Marinini',5,2,2,63,77,0,0,0,0,11187165,4854297,10941244,16462967,12841325,'sarets.gif','sarets.jpg','sarets.jpg','sarets_home.gif','sarets_road.gif','sarets_alt.gif','sarets.gif',11,0);
INSERT INTO [TeamsEuro] VALUES (97,'Comets','DAE',95,'Draessa','Draessa Arena',15000,35,1983,9,0,0,0,0,0,'Yoni Beni',3,4,3,44,86,0,0,0,0,4067562,15885456,3003411,10411616,6293143,'draessa.gif','draessa.jpg','draessa.jpg','draessa_home.gif','draessa_road.gif','draessa_alt.gif','draessa.gif',19,1);
INSERT INTO [TeamsEuro] VALUES (98,'Titans','ZLO',96,'Zelora','Zelora Arena',15100,109,2008,9,0,0,0,0,0,'Pabael Fernandez',2,4,1,71,78,0,0,0,0,15848189,9673780,16723815,12280400,621858,'zelora.gif','zelora.jpg','zelora.jpg','zelora_home.gif','zelora_road.gif','zelora_alt.gif','zelora.gif',17,1);
INSERT INTO [TeamsEuro] VALUES (99,'Tigers','GRE',97,'Gorets','Gorets Garden Hall',4700,26,2003,9,0,0,0,0,0,'Daniardo Gallotto',4,1,2,54,60,0,0,0,0,9909856,4742169,9880459,13193319,1519209,'gorets.gif','gorets.jpg','gorets.jpg','gorets_home.gif','gorets_road.gif','gorets_alt.gif','gorets.gif',11,2);
INSERT INTO [TeamsEuro] VALUES (100,'Sharks','MAS',98,'Marets','Marets Fieldhouse',15200,115,1974,9,0,0,0,0,0,'Nadon Golari',5,2,5,41,75,0,0,0,0,7879652,13610870,3093703,16291470,1668906,'marets.gif','marets.jpg','marets.jpg','marets_home.gif','marets_road.gif','marets_alt.gif','marets.gif',19,2);
INSERT INTO [TeamsEuro] VALUES (101,'Tigers','TRO',99,'Treino','Treino Fieldhouse',5500,53,2005,9,0,0,0,0,0,'Rice Caldez',2,3,5,44,78,0,0,0,0,4489407,16263560,13171522,6985814,13600428,'treino.gif','treino.jpg','treino.jpg','treino_home.gif','treino_road.gif','treino_alt.gif','treino.gif',17,2);
INSERT INTO [TeamsEuro] VALUES (102,'Giants','LBG',100,'Lubgrad','Lubgrad Garden Hall',14100,81,2008,9,0,0,0,0,0,'Matti Contotto',2,2,3,66,56,0,0,0,0,11864556,9977701,657503,12539496,6620314,'lubgrad.gif','lubgrad.jpg','lubgrad.jpg','lubgrad_home.gif','lubgrad_road.gif','lubgrad_alt.gif','lubgrad.gif',11,2);
INSERT INTO [TeamsEuro] VALUES (103,'Titans','RAA',101,'Ravica','Ravica Center',10200,47,2005,9,0,0,0,0,0,'Talon Benn',5,3,4,77,79,0,0,0,0,14374303,298198,9189173,13657809,13791821,'ravica.gif','ravica.jpg','ravica.jpg','ravica_home.gif','ravica_road.gif','ravica_alt.gif','ravica.gif',19,0);
INSERT INTO [TeamsEuro] VALUES (104,'Knights','MRA',102,'Marana','Marana Fieldhouse',11700,96,2000,9,0,0,0,0,0,'Juaolas Navales',3,3,4,80,61,0,0,0,0,10254868,12046854,13007712,5794618,3865197,'marana.gif','marana.jpg','marana.jpg','marana_home.gif','marana_road.gif','marana_alt.gif','marana.gif',17,0);
INSERT INTO [TeamsEuro] VALUES (105,'Falcons','DAG',103,'Dragrad','Dragrad Center',9800,31,1997,10,0,0,0,0,0,'Artdan Kuzev',3,1,5,71,80,0,0,0,0,2887706,15274057,16446352,12889498,10536544,'dragrad.gif','dragrad.jpg','dragrad.jpg','dragrad_home.gif','dragrad_road.gif','dragrad_alt.gif','dragrad.gif',14,1);
INSERT INTO [TeamsEuro] VALUES (106,'Giants','TAO',104,'Tarovo','Tarovo Center',8400,44,2003,10,0,0,0,0,0,'Kirdan Tkachov',5,4,5,67,63,0,0,0,0,9786245,3074025,1325506,5305681,5375828,'tarovo.gif','tarovo.jpg','tarovo.jpg','tarovo_home.gif','tarovo_road.gif','tarovo_alt.gif','tarovo.gif',26,1);
INSERT INTO [TeamsEuro] VALUES (107,'Stallions','OTO',105,'Ostovo','Ostovo Center',6800,89,1978,10,0,0,0,0,0,'Kirur Volev',1,3,2,51,68,0,0,0,0,15213420,2052042,15573156,4415094,2243441,'ostovo.gif','ostovo.jpg','ostovo.jpg','ostovo_home.gif','ostovo_road.gif','ostovo_alt.gif','ostovo.gif',14,2);
INSERT INTO [TeamsEuro] VALUES (108,'Stallions','ZLI',106,'Zelice','Zelice Center',5900,106,1978,10,0,0,0,0,0,'Seroslav Tkachov',2,2,3,67,60,0,0,0,0,15935381,4506427,10163949,8567661,12866614,'zelice.gif','zelice.jpg','zelice.jpg','zelice_home.gif','zelice_road.gif','zelice_alt.gif','zelice.gif',26,2);
INSERT INTO [TeamsEuro] VALUES (109,'Pirates','RNA',107,'Rinara','Rinara Coliseum',4700,65,1987,10,0,0,0,0,0,'Timoslav Tkachin',1,3,3,41,72,0,0,0,0,11256592,10246953,15206767,14682082,1974925,'rinara.gif','rinara.jpg','rinara.jpg','rinara_home.gif','rinara_road.gif','rinara_alt.gif','rinara.gif',14,2);
INSERT INTO [TeamsEuro] VALUES (110,'Eagles','OSA',108,'Ostava','Ostava Garden Hall',4900,117,1982,10,0,0,0,0,0,'Timimir Voluk',4,3,5,46,60,0,0,0,0,1299850,11359108,2486919,5984021,15794166,'ostava.gif','ostava.jpg','ostava.jpg','ostava_home.gif','ostava_road.gif','ostava_alt.gif','ostava.gif',26,2);
INSERT INTO [TeamsEuro] VALUES (111,'Dragons','KRB',109,'Korburg','Korburg Garden Hall',14600,85,2002,10,0,0,0,0,0,'Timill Zayev',3,3,5,45,68,0,0,0,0,6737536,4128038,15148429,16323672,4734599,'korburg.gif','korburg.jpg','korburg.jpg','korburg_home.gif','korburg_road.gif','korburg_alt.gif','korburg.gif',14,0);
INSERT INTO [TeamsEuro] VALUES (112,'Griffins','KRA',110,'Kerava','Kerava Garden Hall',6800,105,1980,10,0,0,0,0,0,'Serdan Karuk',3,4,2,69,91,0,0,0,0,132727,8403769,15869098,5573483,1788111,'kerava.gif','kerava.jpg','kerava.jpg','kerava_home.gif','kerava_road.gif','kerava_alt.gif','kerava.gif',26,0);
INSERT INTO [TeamsEuro] VALUES (113,'Falcons','LBI',111,'Lubijo','Lubijo Garden Hall',10700,24,1997,11,0,0,0,0,0,'Riclo Ortandez',5,4,2,44,84,0,0,0,0,539842,4376318,11442080,14009651,4516630,'lubijo.gif','lubijo.jpg','lubijo.jpg','lubijo_home.gif','lubijo_road.gif','lubijo_alt.gif','lubijo.gif',17,1);
INSERT INTO [TeamsEuro] VALUES (114,'Lions','MRI',112,'Marica','Marica Arena',4100,115,1989,11,0,0,0,0,0,'Juaolas Caldez',2,1,1,80,79,0,0,0,0,10501777,7892305,4593594,13345936,4644847,'marica.gif','marica.jpg','marica.jpg','marica_home.gif','marica_road.gif','marica_alt.gif','marica.gif',17,1);
INSERT INTO [TeamsEuro] VALUES (115,'Sharks','OTI',113,'Ostino','Ostino Garden Hall',11100,83,2006,11,0,0,0,0,0,'Niclo Naviguez',3,3,1,65,73,0,0,0,0,16479379,10744519,13355645,10181775,3253383,'ostino.gif','ostino.jpg','ostino.jpg','ostino_home.gif','ostino_road.gif','ostino_alt.gif','ostino.gif',17,2);
INSERT INTO [TeamsEuro] VALUES (116,'Griffins','VLO',114,'Velovo','Velovo Garden Hall',9200,41,1990,11,0,0,0,0,0,'Raflo Fernandez',1,4,2,69,90,0,0,0,0,10101474,8060749,13817296,14389841,9735488,'velovo.gif','velovo.jpg','velovo.jpg','velovo_home.gif','velovo_road.gif','velovo_alt.gif','velovo.gif',17,2);
INSERT INTO [TeamsEuro] VALUES (117,'Bulls','TLI',115,'Tolijo','Tolijo Arena',12800,90,1974,11,0,0,0,0,0,'Raflo Ibarales',1,4,3,47,94,0,0,0,0,16061857,6777409,4119653,9895357,7181154,'tolijo.gif','tolijo.jpg','tolijo.jpg','tolijo_home.gif','tolijo_road.gif','tolijo_alt.gif','tolijo.gif',17,2);
INSERT INTO [TeamsEuro] VALUES (118,'Knights','LUE',116,'Lubice','Lubice Coliseum',11600,103,1995,11,0,0,0,0,0,'Rice Ibarales',3,4,3,50,87,0,0,0,0,13726965,3782043,575354,14163432,9586061,'lubice.gif','lubice.jpg','lubice.jpg','lubice_home.gif','lubice_road.gif','lubice_alt.gif','lubice.gif',17,2);
INSERT INTO [TeamsEuro] VALUES (119,'Stallions','SOE',117,'Solice','Solice Coliseum',7800,119,1982,11,0,0,0,0,0,'Riclo Ibarcia',2,4,5,58,91,0,0,0,0,2331205,10804978,10774730,13893252,2965091,'solice.gif','solice.jpg','solice.jpg','solice_home.gif','solice_road.gif','solice_alt.gif','solice.gif',17,0);
INSERT INTO [TeamsEuro] VALUES (120,'Hawks','PES',118,'Pesgrad','Pesgrad Center',5200,45,1995,11,0,0,0,0,0,'Rice Morcia',2,2,2,71,91,0,0,0,0,10598696,6517675,4298837,5015701,2194896,'pesgrad.gif','pesgrad.jpg','pesgrad.jpg','pesgrad_home.gif','pesgrad_road.gif','pesgrad_alt.gif','pesgrad.gif',17,0);
CREATE TABLE [Players_Pre] (
  [PlayerID] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [LastName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [Position] INT DEFAULT 0,
  [Age] INT DEFAULT 0,
  [Height] INT DEFAULT 0,
  [Weight] INT DEFAULT 0,
  [DisplayHeight] TEXT COLLATE NOCASE,
  [College] TEXT COLLATE NOCASE,
  [Country] INT DEFAULT 0,
  [JerseyNum] INT DEFAULT 0,
  [InjuryID] INT DEFAULT 0,
  [TimeInjured] INT DEFAULT 0,
  [DraftRound] INT DEFAULT 0,
  [DraftPick] INT DEFAULT 0,
  [RightsHeld] INT DEFAULT 0,
  [ProExperience] INT DEFAULT 0,
  [ForeignExperience] INT DEFAULT 0,
  [ContractYears] INT DEFAULT 0,
  [ContractYear1] INT DEFAULT 0,
  [ContractYear2] INT DEFAULT 0,
  [ContractYear3] INT DEFAULT 0,
  [ContractYear4] INT DEFAULT 0,
  [ContractYear5] INT DEFAULT 0,
  [ContractYear6] INT DEFAULT 0,
  [ContractYear7] INT DEFAULT 0,
  [OptionYear1] INT DEFAULT 0,
  [OptionYear2] INT DEFAULT 0,
  [OptionYear3] INT DEFAULT 0,
  [OptionYear4] INT DEFAULT 0,
  [OptionYear5] INT DEFAULT 0,
  [OptionYear6] INT DEFAULT 0,
  [OptionYear7] INT DEFAULT 0,
  [BirdYears] INT DEFAULT 0,
  [CanBeExtended] BOOLEAN DEFAULT 0,
  [RookieOptionAvailable] BOOLEAN DEFAULT 0,
  [Exception] BOOLEAN DEFAULT 0,
  [DepthPG] BOOLEAN DEFAULT 0,
  [DepthSG] BOOLEAN DEFAULT 0,
  [DepthSF] BOOLEAN DEFAULT 0,
  [DepthPF] BOOLEAN DEFAULT 0,
  [DepthC] BOOLEAN DEFAULT 0,
  [Attitude] DOUBLE DEFAULT 0,
  [Motivation] DOUBLE DEFAULT 0,
  [Durability] INT DEFAULT 0,
  [Endurance] INT DEFAULT 0,
  [Consistency] INT DEFAULT 0,
  [Greed] INT DEFAULT 0,
  [Loyalty] INT DEFAULT 0,
  [Personality] INT DEFAULT 0,
  [PlayForWinner] INT DEFAULT 0,
  [PlayingTime] INT DEFAULT 0,
  [Popularity] INT DEFAULT 0,
  [WorkEthic] INT DEFAULT 0,
  [Drive] INT DEFAULT 0,
  [Dunk] INT DEFAULT 0,
  [Jumper] INT DEFAULT 0,
  [Post] INT DEFAULT 0,
  [Three] INT DEFAULT 0,
  [BBallIQ] INT DEFAULT 0,
  [BBallIQ_POT] INT DEFAULT 0,
  [Block] INT DEFAULT 0,
  [Block_POT] INT DEFAULT 0,
  [Defender] INT DEFAULT 0,
  [Defender_POT] INT DEFAULT 0,
  [Discipline] INT DEFAULT 0,
  [Discipline_POT] INT DEFAULT 0,
  [DrawFoul] INT DEFAULT 0,
  [DrawFoul_POT] INT DEFAULT 0,
  [DReb] INT DEFAULT 0,
  [DReb_POT] INT DEFAULT 0,
  [FG3] INT DEFAULT 0,
  [FG3_POT] INT DEFAULT 0,
  [FGD] INT DEFAULT 0,
  [FGD_POT] INT DEFAULT 0,
  [FGI] INT DEFAULT 0,
  [FGI_POT] INT DEFAULT 0,
  [FGJ] INT DEFAULT 0,
  [FGJ_POT] INT DEFAULT 0,
  [FT] INT DEFAULT 0,
  [FT_POT] INT DEFAULT 0,
  [Handling] INT DEFAULT 0,
  [Handling_POT] INT DEFAULT 0,
  [OReb] INT DEFAULT 0,
  [OReb_POT] INT DEFAULT 0,
  [Passing] INT DEFAULT 0,
  [Passing_POT] INT DEFAULT 0,
  [Scoring] INT DEFAULT 0,
  [Scoring_POT] INT DEFAULT 0,
  [Steal] INT DEFAULT 0,
  [Steal_POT] INT DEFAULT 0,
  [PPG] DOUBLE DEFAULT 0,
  [RPG] DOUBLE DEFAULT 0,
  [APG] DOUBLE DEFAULT 0,
  [SPG] DOUBLE DEFAULT 0,
  [BPG] DOUBLE DEFAULT 0,
  [TOPG] DOUBLE DEFAULT 0,
  [FGPct] DOUBLE DEFAULT 0,
  [FTPct] DOUBLE DEFAULT 0,
  [FG3PPct] DOUBLE DEFAULT 0
);
INSERT INTO [Players_Pre] VALUES (1,'Percy','Wicking',1,1,24,72,160,'6-0','Selmont College',1,7,0,0,1,12,0,2,0,4,5920000,6210000,6510000,6800000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,73.0,100.0,97,92,46,24,25,21,42,36,16,36,15,0,42,20,23,78,84,35,43,86,91,77,83,20,20,45,51,41,48,90,90,55,63,46,51,84,92,86,93,41,46,83,90,77,84,72,79,21.5,3.6,8.6,1.6,0.4,4.2,0.489,0.817,0.414);
INSERT INTO [Players_Pre] VALUES (2,'Clifford','Nashhart',1,1,25,71,170,'5-11','Eastern Weswyn',1,19,0,0,0,0,0,3,0,4,2370000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,0,0,0,0,96.0,100.0,81,74,45,89,64,87,18,13,32,57,15,0,45,20,20,71,76,33,39,67,71,64,68,17,17,44,50,34,40,83,83,50,56,42,46,81,85,79,85,36,40,70,76,62,68,61,66,9.4,2.4,4.4,0.7,0.1,2.2,0.408,0.788,0.315);
INSERT INTO [Players_Pre] VALUES (3,'Tyrone','Brockmore',1,2,31,74,192,'6-2','Weswyn Tech',1,5,0,0,1,29,0,9,0,6,8490000,8910000,9330000,9760000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,78.0,100.0,51,90,74,14,33,10,62,64,46,86,15,0,46,9,30,88,88,39,39,86,86,70,70,22,22,54,54,42,42,90,90,57,57,47,47,86,86,78,78,46,46,75,75,84,84,70,70,24.7,5.1,7.1,1.7,0.5,4.1,0.476,0.841,0.419);
INSERT INTO [Players_Pre] VALUES (4,'Elon','Beni',1,2,28,76,201,'6-4','Israel',19,22,0,0,2,24,0,6,3,5,1680000,1760000,1840000,1930000,2010000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,67.0,100.0,52,77,89,16,46,14,23,66,89,59,14,2,49,8,27,64,64,36,36,65,65,67,67,14,14,43,43,36,36,86,86,50,50,42,42,74,74,61,61,39,39,53,53,62,62,60,60,10.0,1.9,2.3,0.7,0.3,1.7,0.437,0.748,0.372);
INSERT INTO [Players_Pre] VALUES (5,'Duane','Iverridge',1,2,29,75,188,'6-3','Western Ardmont',1,16,0,0,2,28,0,8,0,4,1480000,1550000,1620000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,99.0,100.0,70,68,47,90,26,51,16,95,87,85,12,3,47,11,27,51,51,35,35,55,55,59,59,10,10,40,40,32,32,77,77,50,50,41,41,75,75,59,59,34,34,46,46,63,63,53,53,4.4,0.6,0.8,0.4,0.3,0.9,0.426,0.765,0.307);
INSERT INTO [Players_Pre] VALUES (6,'Thomas','Garrfield',1,3,23,80,204,'6-8','Southern Verfield',1,8,0,0,0,0,0,2,0,4,5810000,6100000,6390000,6680000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,75.0,100.0,82,94,47,75,61,66,90,21,25,54,9,9,41,21,20,74,81,48,57,71,80,68,75,20,20,59,68,36,43,88,88,58,66,42,50,78,86,65,72,55,62,64,72,77,85,61,68,22.1,6.9,5.9,1.4,1.1,3.5,0.497,0.782,0.377);
INSERT INTO [Players_Pre] VALUES (7,'Norman','Prytstead',1,3,22,82,196,'6-10','Oakbrook Tech',1,10,0,0,0,0,0,0,0,2,4020000,4220000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,0,0,68.0,100.0,78,98,88,31,39,50,78,71,46,12,12,8,37,20,23,73,81,49,60,73,83,61,69,15,15,58,65,34,45,90,90,54,62,39,51,74,82,59,66,49,57,59,67,75,85,52,63,13.1,4.1,3.3,0.5,0.8,2.2,0.461,0.749,0.336);
INSERT INTO [Players_Pre] VALUES (8,'Marcus','Rowlley',1,3,34,80,234,'6-8','Northern Yarfield',1,13,0,0,1,30,0,13,0,5,2100000,2200000,2310000,2410000,2520000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,100.0,100.0,64,72,64,46,45,71,61,81,78,51,13,5,44,19,19,66,66,39,39,64,64,63,63,13,13,48,48,27,27,81,81,52,52,39,39,74,74,51,51,42,42,48,48,66,66,51,51,5.7,2.0,1.1,0.4,0.2,1.0,0.42,0.733,0.242);
INSERT INTO [Players_Pre] VALUES (9,'Pengjun','Chen',1,4,23,82,245,'6-10','China',6,50,0,0,1,2,0,1,2,4,7370000,7730000,8100000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,60.0,100.0,89,72,64,14,21,64,86,31,21,25,5,14,34,38,9,79,88,73,82,70,79,71,78,22,22,78,87,23,30,92,92,61,69,39,46,77,83,53,61,72,81,50,56,76,83,48,57,21.1,10.4,3.6,0.8,2.2,2.9,0.541,0.774,0.254);
INSERT INTO [Players_Pre] VALUES (10,'Elijah','Prytfield',1,4,34,81,230,'6-9','Central Fenmore',1,40,0,0,0,0,0,11,0,3,2760000,2890000,3030000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,71.0,100.0,97,85,77,40,13,59,36,61,16,71,8,17,33,38,4,64,64,58,58,59,59,61,61,14,14,64,64,19,19,82,82,53,53,35,35,68,68,46,46,65,65,48,48,59,59,40,40,8.6,5.6,2.1,0.4,1.0,1.5,0.505,0.698,0.161);
INSERT INTO [Players_Pre] VALUES (11,'Brandon','Hollisson',1,4,26,80,236,'6-8','Holstone State',1,25,0,0,2,20,0,5,0,3,1120000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,0,97.0,100.0,61,69,78,87,81,53,11,57,77,94,8,17,27,43,5,57,61,48,51,47,50,52,55,12,12,53,56,9,12,76,76,53,56,32,35,60,64,38,41,51,54,37,40,54,58,39,43,3.2,1.9,0.7,0.3,0.3,0.7,0.484,0.582,0.092);
INSERT INTO [Players_Pre] VALUES (12,'Donald','Prytfield',1,5,33,83,247,'6-11','Ashmont Tech',1,33,0,0,2,15,0,11,0,5,9970000,10460000,10960000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,79.0,100.0,72,72,47,32,13,62,41,92,57,44,4,20,17,55,4,88,88,92,92,88,88,72,72,22,22,85,85,19,19,94,94,63,63,37,37,72,72,48,48,79,79,52,52,77,77,44,44,21.2,12.7,3.8,0.7,3.3,2.9,0.631,0.695,0.208);
INSERT INTO [Players_Pre] VALUES (13,'Vernon','Bramcott',1,5,31,81,282,'6-9','Wesstone Tech',1,37,0,0,0,0,0,9,0,6,3720000,3900000,4090000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,89.0,100.0,63,70,87,68,67,85,23,43,10,67,6,25,11,53,5,68,68,71,71,61,61,60,60,16,16,80,80,12,12,85,85,57,57,33,33,62,62,38,38,76,76,45,45,59,59,38,38,9.0,6.9,1.9,0.4,1.5,1.5,0.599,0.647,0.131);
INSERT INTO [Players_Pre] VALUES (14,'Quentin','Trebner',2,1,32,75,160,'6-3','Salmore University',1,23,0,0,1,29,0,11,0,4,6090000,6390000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,88.0,100.0,82,79,78,23,15,18,89,60,19,38,12,1,43,19,25,79,79,34,34,70,70,71,71,17,17,44,44,36,36,87,87,53,53,42,42,81,81,76,76,37,37,74,74,74,74,67,67,20.3,2.8,7.4,1.6,0.4,3.8,0.421,0.796,0.386);
INSERT INTO [Players_Pre] VALUES (15,'Barry','Hallow',2,1,26,72,157,'6-0','Western Glenridge',1,11,0,0,1,24,0,4,0,4,3960000,4150000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,61.0,100.0,91,72,57,19,25,19,17,10,79,89,12,0,50,17,21,57,60,34,37,66,69,58,61,16,16,38,41,31,33,80,80,49,51,40,43,80,83,79,83,36,39,69,72,66,68,59,62,9.7,1.2,4.4,0.9,0.3,2.2,0.415,0.771,0.283);
INSERT INTO [Players_Pre] VALUES (16,'Felix','Nashford',2,2,27,80,194,'6-8','Southern Keshurst',1,20,0,0,2,29,0,4,0,7,6260000,6570000,6880000,7190000,7510000,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,83.0,100.0,45,81,49,66,43,49,29,72,82,87,12,3,46,9,30,73,75,39,41,82,84,71,73,16,16,52,53,39,40,92,92,52,53,45,46,80,82,75,76,44,45,60,61,77,79,61,62,21.3,4.9,4.8,1.2,0.6,3.2,0.447,0.811,0.387);
INSERT INTO [Players_Pre] VALUES (17,'Alvin','Saxman',2,2,32,74,185,'6-2','Western Bramstone',1,15,0,0,1,15,0,9,0,4,2910000,3050000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,72.0,100.0,84,86,87,38,34,73,58,49,11,61,11,0,52,12,25,62,62,34,34,59,59,62,62,12,12,41,41,32,32,81,81,47,47,39,39,73,73,58,58,36,36,51,51,68,68,55,55,12.0,1.4,2.1,0.6,0.3,1.8,0.392,0.711,0.342);
INSERT INTO [Players_Pre] VALUES (18,'Elijah','Blaywick',2,2,25,80,202,'6-8','Southern Torridge',1,17,0,0,0,0,0,2,0,5,2410000,2530000,2650000,2770000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,82.0,100.0,85,86,51,58,60,29,54,72,35,44,13,3,47,7,30,50,56,33,38,59,63,50,55,10,10,40,45,31,35,76,76,48,54,41,45,72,77,64,68,34,38,54,59,65,70,51,56,5.7,0.6,1.2,0.4,0.1,1.1,0.38,0.703,0.338);
INSERT INTO [Players_Pre] VALUES (19,'Philip','Bramcott',2,3,29,79,198,'6-7','Eastern Eldermore',1,26,0,0,1,29,0,8,0,2,7800000,8190000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,62.0,100.0,51,73,44,87,75,37,32,74,48,36,7,5,47,20,21,70,70,47,47,71,71,71,71,20,20,58,58,35,35,92,92,58,58,42,42,78,78,67,67,54,54,56,56,77,77,60,60,20.3,6.3,4.6,1.3,1.0,3.1,0.467,0.754,0.36);
INSERT INTO [Players_Pre] VALUES (20,'Trevor','Fairick',2,3,27,79,233,'6-7','Central Ardfield',1,31,0,0,1,5,0,5,0,6,3610000,3790000,3970000,4150000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,93.0,100.0,54,88,85,12,77,13,29,52,76,60,12,11,39,21,17,61,62,41,43,69,70,61,62,13,13,51,53,33,35,82,82,52,53,42,44,71,72,61,63,46,47,52,53,66,68,47,49,10.8,3.0,2.6,0.5,0.5,1.8,0.468,0.722,0.353);
INSERT INTO [Players_Pre] VALUES (21,'Dovius','Ilgevicius',2,3,21,78,228,'6-6','Latvia',20,12,0,0,0,0,0,0,4,3,890000,930000,970000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,80.0,100.0,50,74,89,55,50,83,48,72,13,45,9,6,43,19,23,44,54,35,47,56,65,55,67,11,11,48,56,24,33,80,80,49,58,36,44,62,71,43,54,43,52,42,54,51,59,41,51,3.5,1.1,1.1,0.2,0.1,0.9,0.377,0.597,0.21);
INSERT INTO [Players_Pre] VALUES (22,'Floyd','Haler',2,4,28,80,242,'6-8','Weswyn College',1,24,0,0,0,0,0,6,0,6,7510000,7880000,8260000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,1,0,81.0,100.0,57,80,72,49,37,11,68,44,83,14,8,15,30,39,8,72,72,68,68,73,73,65,65,17,17,71,71,24,24,86,86,59,59,39,39,73,73,50,50,73,73,52,52,68,68,46,46,18.1,9.3,3.8,0.7,1.9,2.7,0.534,0.75,0.221);
INSERT INTO [Players_Pre] VALUES (23,'Isaiah','Radman',2,4,33,82,245,'6-10','Bramstone Tech',1,25,0,0,1,29,0,10,0,3,4740000,4970000,5210000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,97.0,100.0,59,97,58,74,17,76,72,27,21,67,7,17,33,38,5,72,72,61,61,65,65,60,60,15,15,70,70,17,17,82,82,55,55,35,35,67,67,43,43,59,59,43,43,62,62,41,41,10.5,5.6,1.4,0.4,1.0,1.5,0.513,0.646,0.161);
INSERT INTO [Players_Pre] VALUES (24,'Jerome','Vickers',2,4,28,82,252,'6-10','Northern Dorshire',1,21,0,0,0,0,0,7,0,5,1810000,1900000,1990000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,74.0,100.0,77,82,65,92,57,44,85,82,79,25,7,16,27,41,9,51,51,48,48,58,58,50,50,10,10,57,57,9,9,77,77,51,51,35,35,58,58,38,38,59,59,41,41,53,53,35,35,4.0,2.2,1.0,0.2,0.4,0.9,0.482,0.571,0.106);
INSERT INTO [Players_Pre] VALUES (25,'Michael','Ulmwick',2,5,33,83,269,'6-11','Cormore State',1,42,0,0,2,8,0,12,0,4,8390000,8800000,9220000,9640000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,63.0,100.0,60,75,61,70,30,74,19,43,10,24,5,20,24,51,0,77,77,81,81,74,74,68,68,19,19,83,83,16,16,93,93,59,59,35,35,67,67,45,45,84,84,47,47,66,66,46,46,15.8,12.4,2.7,0.9,2.7,2.2,0.58,0.654,0.0);
INSERT INTO [Players_Pre] VALUES (26,'Miles','Lowrner',2,5,26,83,266,'6-11','Northern Salmore',1,34,0,0,0,0,0,5,0,5,3730000,3910000,4100000,4280000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,94.0,100.0,54,92,41,34,31,25,11,87,28,64,4,22,15,56,3,57,60,69,72,55,57,58,60,14,14,67,70,8,12,81,81,56,59,30,33,58,62,37,40,68,72,34,37,57,60,34,37,8.7,5.4,0.5,0.3,1.3,1.1,0.547,0.598,0.087);
INSERT INTO [Players_Pre] VALUES (27,'Albert','Bramick',3,1,25,75,168,'6-3','Western Ashwood',1,19,0,0,1,15,0,2,0,4,4600000,4830000,5060000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,90.0,100.0,51,70,53,24,23,70,40,94,86,76,13,3,45,15,24,66,71,34,39,67,71,64,69,14,14,43,49,37,41,86,86,50,55,43,47,80,85,85,90,38,42,78,82,69,74,62,66,18.1,3.3,8.1,1.4,0.3,3.8,0.434,0.772,0.352);
INSERT INTO [Players_Pre] VALUES (28,'Micah','Stedland',3,1,25,73,164,'6-1','Glenridge University',1,21,0,0,1,16,0,2,0,4,2680000,2810000,2940000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,76.0,100.0,53,73,91,78,92,46,19,13,38,54,14,0,48,15,23,57,61,33,38,63,67,63,69,14,14,38,43,33,37,83,83,46,52,40,45,76,81,67,71,36,42,71,76,65,70,58,63,11.1,1.6,4.1,0.9,0.1,2.2,0.398,0.747,0.315);
INSERT INTO [Players_Pre] VALUES (29,'Eddie','Kendridge',3,2,32,80,217,'6-8','Daldale State',1,3,0,0,0,0,0,9,0,6,7330000,7690000,8060000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,69.0,100.0,90,83,95,80,45,59,82,85,67,56,12,5,44,8,31,73,73,40,40,76,76,68,68,19,19,48,48,41,41,90,90,56,56,47,47,88,88,72,72,46,46,62,62,80,80,66,66,23.4,3.9,5.3,1.4,0.6,3.5,0.499,0.882,0.392);
INSERT INTO [Players_Pre] VALUES (30,'Grant','Cranecott',3,2,29,77,214,'6-5','Torleigh Tech',1,14,0,0,1,3,0,6,0,3,3780000,3960000,4150000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,76.0,100.0,75,65,64,15,74,39,83,48,12,17,14,3,40,13,30,67,67,35,35,69,69,61,61,13,13,41,41,36,36,81,81,53,53,43,43,77,77,71,71,39,39,57,57,70,70,57,57,11.8,2.3,2.9,0.8,0.2,2.0,0.44,0.763,0.354);
INSERT INTO [Players_Pre] VALUES (31,'Charles','Eldner',3,2,21,77,197,'6-5','Central Fenmore',1,22,0,0,2,17,0,0,0,5,1770000,1850000,1940000,2030000,2120000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,81.0,100.0,46,88,92,28,12,68,13,78,47,85,11,4,47,9,29,46,55,32,41,47,58,52,62,10,10,37,47,30,39,81,81,48,57,39,46,68,80,60,72,35,44,53,65,62,73,53,64,4.6,0.9,1.2,0.5,0.2,1.0,0.395,0.693,0.288);
INSERT INTO [Players_Pre] VALUES (32,'Stanley','Hallow',3,3,29,79,235,'6-7','Holleigh Tech',1,40,0,0,2,26,0,8,0,5,7440000,7810000,8180000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,63.0,100.0,61,98,84,34,57,92,50,85,79,17,11,11,39,17,22,74,74,48,48,79,79,70,70,20,20,59,59,34,34,90,90,54,54,41,41,79,79,69,69,50,50,56,56,80,80,57,57,22.3,6.2,4.6,1.1,1.0,3.2,0.487,0.774,0.369);
INSERT INTO [Players_Pre] VALUES (33,'Kendall','Vanders',3,3,25,78,201,'6-6','Tamford College',1,10,0,0,1,4,0,2,0,3,1980000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,60.0,100.0,75,66,92,70,23,39,42,64,28,46,9,5,42,21,23,67,71,45,51,62,66,63,68,17,17,48,52,32,36,79,79,52,58,38,44,69,74,57,61,43,47,45,51,60,65,52,57,9.8,3.2,1.6,0.7,0.5,1.5,0.427,0.676,0.334);
INSERT INTO [Players_Pre] VALUES (34,'Harold','Newbman',3,3,30,77,229,'6-5','Western Falwyn',1,13,0,0,2,2,0,7,0,2,1590000,1660000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,92.0,100.0,82,92,64,94,7,55,19,32,75,50,13,8,36,20,23,49,49,37,37,49,49,50,50,11,11,48,48,26,26,82,82,49,49,38,38,67,67,48,48,42,42,43,43,57,57,44,44,3.8,1.6,1.2,0.4,0.2,0.9,0.417,0.655,0.277);
INSERT INTO [Players_Pre] VALUES (35,'Todd','Craneland',3,4,25,81,237,'6-9','Northern Bramfield',1,41,0,0,1,27,0,3,0,3,5430000,5700000,5970000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,61.0,100.0,96,97,93,64,21,48,93,66,37,42,3,13,37,39,8,76,80,70,76,63,68,70,74,14,14,77,81,19,25,88,88,55,59,39,43,69,74,45,51,66,70,48,54,60,64,46,50,14.1,10.3,3.3,0.8,2.1,2.3,0.512,0.665,0.171);
INSERT INTO [Players_Pre] VALUES (36,'Thomas','Fairman',3,4,28,82,244,'6-10','Central Selshire',1,32,0,0,0,0,0,7,0,4,5000000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,63.0,100.0,50,78,62,54,25,73,12,18,43,28,3,12,34,43,8,64,64,60,60,59,59,64,64,13,13,73,73,22,22,86,86,54,54,39,39,71,71,50,50,67,67,44,44,61,61,47,47,10.0,6.6,1.5,0.7,1.1,1.5,0.498,0.713,0.243);
INSERT INTO [Players_Pre] VALUES (37,'Victor','Caldner',3,4,34,80,227,'6-8','Central Havmont',1,26,0,0,2,30,0,11,0,5,2140000,2240000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,0,78.0,100.0,95,98,63,68,48,92,64,72,25,35,6,16,26,43,9,56,56,49,49,57,57,54,54,10,10,56,56,18,18,78,78,51,51,35,35,63,63,44,44,59,59,43,43,53,53,38,38,3.1,1.8,0.8,0.2,0.4,0.7,0.472,0.635,0.159);
INSERT INTO [Players_Pre] VALUES (38,'Brent','Blayby',3,5,24,82,257,'6-10','Glenhurst College',1,43,0,0,0,0,0,2,0,5,8390000,8800000,9220000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,70.0,100.0,78,71,51,67,89,84,71,72,70,30,3,21,19,57,0,78,84,72,80,73,80,72,79,16,16,85,92,14,22,90,90,59,66,33,39,64,69,46,51,82,87,44,50,66,71,44,49,16.3,12.2,2.7,0.7,2.1,2.3,0.594,0.628,0.0);
INSERT INTO [Players_Pre] VALUES (39,'Coran','Crancott',3,5,34,85,255,'7-1','Australia',3,38,0,0,1,10,0,11,2,6,3270000,3430000,3590000,3760000,3920000,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,85.0,100.0,80,89,54,50,65,16,64,64,28,25,7,24,9,56,4,63,63,66,66,57,57,62,62,14,14,76,76,8,8,83,83,55,55,28,28,57,57,39,39,63,63,41,41,51,51,37,37,6.4,6.5,1.4,0.3,1.3,1.2,0.559,0.558,0.052);
INSERT INTO [Players_Pre] VALUES (40,'Alex','Saxwick',4,1,30,71,171,'5-11','Verwood University',1,5,0,0,0,0,0,9,0,5,4760000,4990000,5230000,5470000,5710000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,76.0,100.0,94,85,56,30,57,14,30,22,51,46,11,0,48,20,21,82,82,35,35,72,72,77,77,22,22,45,45,40,40,87,87,53,53,45,45,87,87,89,89,39,39,87,87,72,72,74,74,18.9,3.0,9.4,1.8,0.4,4.2,0.465,0.893,0.39);
INSERT INTO [Players_Pre] VALUES (41,'Colin','Galeer',4,1,34,76,183,'6-4','Harhaven State',1,24,0,0,2,26,0,11,0,6,2210000,2320000,2430000,2540000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,70.0,100.0,96,87,77,5,27,33,78,91,66,43,11,5,44,18,22,64,64,33,33,61,61,64,64,17,17,42,42,36,36,81,81,50,50,40,40,79,79,75,75,35,35,67,67,60,60,61,61,8.0,1.7,3.6,1.0,0.2,1.8,0.447,0.765,0.334);
INSERT INTO [Players_Pre] VALUES (42,'Craig','Thornmore',4,2,22,78,189,'6-6','Lanford State',1,15,0,0,2,14,0,0,0,3,5820000,6110000,6400000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,60.0,100.0,71,77,45,72,18,42,38,56,6,81,14,7,43,7,29,87,96,39,46,76,86,70,80,21,21,52,62,40,51,95,95,54,63,48,56,82,93,78,89,44,55,68,78,86,96,72,81,25.0,4.4,6.5,1.8,0.6,3.9,0.484,0.812,0.376);
INSERT INTO [Players_Pre] VALUES (43,'Ian','Pennham',4,2,28,74,197,'6-2','Norleigh State',1,19,0,0,2,3,0,6,0,3,3470000,3640000,3810000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,99.0,100.0,54,94,51,22,23,25,60,38,72,67,9,0,55,11,25,72,72,37,37,74,74,61,61,16,16,47,47,36,36,87,87,53,53,45,45,77,77,67,67,42,42,62,62,78,78,55,55,13.6,2.7,3.4,0.8,0.3,2.2,0.458,0.747,0.382);
INSERT INTO [Players_Pre] VALUES (44,'Justin','Holliser',4,2,31,74,201,'6-2','Brymont College',1,9,0,0,2,16,0,8,0,6,1260000,1320000,1380000,1440000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,62.0,100.0,80,87,58,92,53,42,37,45,52,31,11,0,49,12,28,58,58,34,34,55,55,56,56,10,10,40,40,33,33,80,80,48,48,40,40,69,69,59,59,34,34,45,45,63,63,52,52,5.6,1.1,1.3,0.5,0.1,1.1,0.375,0.719,0.358);
INSERT INTO [Players_Pre] VALUES (45,'Jesse','Fitchham',4,3,34,77,233,'6-5','Southern Marford',1,41,0,0,2,27,0,11,0,4,6110000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,78.0,100.0,94,93,56,76,20,86,52,16,59,47,7,7,45,21,20,77,77,50,50,83,83,72,72,23,23,64,64,37,37,90,90,56,56,42,42,82,82,64,64,58,58,62,62,85,85,57,57,23.6,7.5,5.1,1.2,1.0,3.5,0.467,0.829,0.375);
INSERT INTO [Players_Pre] VALUES (46,'Bruce','Ulmick',4,3,27,78,231,'6-6','Holleigh Tech',1,25,0,0,0,0,0,6,0,5,4330000,4540000,4760000,4970000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,1,1,0,0,98.0,100.0,97,76,62,65,46,33,89,16,85,40,7,9,39,22,23,71,73,45,47,65,67,67,68,19,19,59,60,35,37,88,88,53,54,41,42,75,76,60,62,47,48,58,60,77,79,51,52,13.4,4.1,3.1,0.5,0.5,2.1,0.468,0.726,0.335);
INSERT INTO [Players_Pre] VALUES (47,'Jason','Vickland',4,3,30,79,227,'6-7','Southern Corcliff',1,14,0,0,1,30,0,7,0,3,1070000,1120000,1170000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,73.0,100.0,58,87,95,68,13,76,16,23,26,33,9,9,42,19,21,55,55,35,35,48,48,49,49,9,9,49,49,26,26,76,76,51,51,37,37,64,64,45,45,41,41,41,41,56,56,45,45,3.8,1.3,0.7,0.4,0.2,0.8,0.428,0.667,0.289);
INSERT INTO [Players_Pre] VALUES (48,'Hector','Nashick',4,4,22,81,239,'6-9','Western Glenstone',1,37,0,0,1,30,0,0,0,1,6970000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,95.0,100.0,99,75,51,92,45,75,51,68,82,46,3,15,36,38,8,82,91,70,79,85,96,78,90,20,20,79,87,31,39,91,91,59,71,41,52,81,91,52,61,80,89,53,63,81,93,51,59,23.2,11.6,3.9,0.8,2.1,3.1,0.547,0.812,0.32);
INSERT INTO [Players_Pre] VALUES (49,'Omar','Stedridge',4,4,24,81,238,'6-9','Kesleigh University',1,32,0,0,1,6,0,1,0,4,2510000,2630000,2760000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,83.0,100.0,65,78,80,60,78,11,78,72,53,65,5,13,34,43,5,65,72,58,63,63,70,60,67,14,14,62,70,18,24,83,83,53,59,36,41,65,71,47,53,63,68,45,51,58,65,45,51,8.8,5.2,1.8,0.6,0.9,1.5,0.504,0.654,0.157);
INSERT INTO [Players_Pre] VALUES (50,'Lewis','Caldwood',4,4,29,83,250,'6-11','Creshurst Tech',1,39,0,0,2,16,0,8,0,4,1390000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,68.0,100.0,79,90,53,82,9,15,31,57,8,27,9,17,32,38,4,49,49,45,45,52,52,55,55,10,10,59,59,13,13,80,80,53,53,32,32,63,63,42,42,59,59,37,37,52,52,35,35,4.7,2.3,0.8,0.2,0.3,0.9,0.466,0.626,0.142);
INSERT INTO [Players_Pre] VALUES (51,'Daniel','Ulmridge',4,5,23,86,275,'7-2','Western Glenstone',1,30,0,0,1,22,0,2,0,3,6970000,7310000,7660000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,82.0,100.0,99,90,62,6,25,36,91,88,51,59,7,24,18,51,0,78,88,95,99,85,95,75,84,23,23,87,95,17,26,92,92,64,70,39,46,74,82,47,56,84,93,48,57,76,82,46,52,20.6,13.0,3.2,0.7,3.3,2.7,0.652,0.73,0.0);
INSERT INTO [Players_Pre] VALUES (52,'Cedric','Eldman',4,5,34,86,252,'7-2','Northern Yarmore',1,45,0,0,0,0,0,13,0,4,3630000,3810000,3990000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,82.0,100.0,48,81,72,87,46,88,88,25,71,77,3,20,22,55,0,62,62,66,66,63,63,63,63,17,17,77,77,9,9,88,88,56,56,34,34,66,66,38,38,76,76,40,40,60,60,41,41,8.6,7.0,1.1,0.4,1.2,1.3,0.571,0.659,0.0);
INSERT INTO [Players_Pre] VALUES (53,'Omar','Craneworth',5,1,21,76,171,'6-4','Western Lordale',1,6,0,0,0,0,0,0,0,2,5760000,6040000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,66.0,100.0,70,95,92,61,67,53,27,54,6,54,10,1,47,16,26,72,81,34,42,81,93,68,77,21,21,47,55,38,49,93,93,53,61,44,52,83,95,83,92,38,46,85,92,77,87,72,81,20.3,3.8,9.0,1.5,0.3,4.2,0.43,0.842,0.362);
INSERT INTO [Players_Pre] VALUES (54,'Travis','Ulmcott',5,1,25,75,159,'6-3','Northern Holstone',1,15,0,0,1,9,0,2,0,5,3310000,3470000,3640000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,85.0,100.0,45,83,57,86,30,71,40,81,64,80,12,1,42,20,25,69,74,33,38,68,72,59,63,13,13,42,46,33,37,87,87,51,57,40,45,82,87,78,83,35,41,71,76,67,72,59,63,11.8,1.8,4.5,0.7,0.2,2.4,0.435,0.844,0.354);
INSERT INTO [Players_Pre] VALUES (55,'Marvin','Larkstead',5,2,30,77,211,'6-5','Northern Calstone',1,11,0,0,2,15,0,9,0,3,6760000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,75.0,100.0,84,67,62,58,5,83,84,49,6,44,11,7,43,9,30,77,77,40,40,77,77,77,77,19,19,52,52,44,44,91,91,55,55,47,47,87,87,84,84,44,44,75,75,82,82,67,67,22.3,5.0,7.3,1.5,0.5,3.9,0.49,0.854,0.429);
INSERT INTO [Players_Pre] VALUES (56,'Quincy','Marters',5,2,31,78,200,'6-6','Central Selshire',1,20,0,0,1,11,0,9,0,4,2850000,2990000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,68.0,100.0,76,84,61,31,24,44,89,77,88,84,14,4,44,13,25,67,67,37,37,59,59,66,66,18,18,46,46,36,36,87,87,49,49,44,44,77,77,64,64,37,37,58,58,69,69,54,54,11.5,1.9,3.1,0.7,0.3,2.0,0.45,0.789,0.35);
INSERT INTO [Players_Pre] VALUES (57,'Donovan','Newbham',5,2,28,77,217,'6-5','Southern Ravview',1,5,0,0,2,11,0,5,0,3,1400000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,85.0,100.0,68,66,77,19,52,20,40,51,61,11,13,2,49,9,27,57,57,32,32,60,60,52,52,10,10,44,44,33,33,81,81,50,50,40,40,73,73,64,64,36,36,49,49,58,58,52,52,4.1,1.1,1.4,0.3,0.1,1.0,0.418,0.728,0.303);
INSERT INTO [Players_Pre] VALUES (58,'Zach','Tullford',5,3,26,77,207,'6-5','Salmore University',1,41,0,0,0,0,0,4,0,3,7230000,7590000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,85.0,100.0,84,96,77,72,7,62,75,34,43,71,8,5,48,17,22,81,84,51,54,88,91,73,76,20,20,63,67,38,41,93,93,57,60,46,49,79,82,73,77,56,59,59,63,77,80,63,66,21.5,7.0,4.8,1.4,1.2,3.2,0.479,0.773,0.387);
INSERT INTO [Players_Pre] VALUES (59,'Oliver','Caldwood',5,3,32,77,220,'6-5','Western Kesleigh',1,12,0,0,0,0,0,11,0,2,2310000,2420000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,82.0,100.0,58,77,49,27,78,64,53,46,56,18,7,10,38,23,22,69,69,45,45,61,61,59,59,15,15,50,50,32,32,86,86,52,52,38,38,72,72,61,61,48,48,54,54,62,62,51,51,9.6,3.5,2.6,0.5,0.5,1.7,0.44,0.695,0.333);
INSERT INTO [Players_Pre] VALUES (60,'Kyle','Ulmwick',5,3,23,82,231,'6-10','Dalmore College',1,23,0,0,1,13,0,1,0,3,1750000,1830000,1920000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,1,86.0,100.0,76,68,71,39,12,40,18,90,17,74,10,11,35,23,21,54,63,39,45,53,62,58,64,13,13,51,60,26,33,80,80,49,56,38,47,72,82,58,68,45,52,46,54,58,67,49,55,5.3,1.5,0.9,0.3,0.3,0.9,0.429,0.708,0.24);
INSERT INTO [Players_Pre] VALUES (61,'Kenneth','Lowrick',5,4,23,80,254,'6-8','Harhaven State',1,28,0,0,2,18,0,0,0,4,7680000,8060000,8440000,8830000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,87.0,100.0,46,95,56,45,19,65,17,67,80,12,7,15,29,41,8,77,84,73,80,83,92,76,84,23,23,83,91,28,36,94,94,58,65,44,53,74,82,56,64,75,84,55,65,71,79,48,55,17.9,12.0,4.0,0.7,2.3,2.7,0.576,0.751,0.279);
INSERT INTO [Players_Pre] VALUES (62,'Mammane','Foam',5,4,32,82,238,'6-10','Cameroon',22,34,0,0,0,0,0,11,1,3,3940000,4130000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,82.0,100.0,86,81,89,8,61,94,10,50,58,20,3,16,33,40,8,68,68,59,59,75,75,62,62,17,17,77,77,21,21,89,89,57,57,40,40,68,68,47,47,63,63,49,49,62,62,48,48,9.3,6.2,2.4,0.6,0.9,1.6,0.528,0.703,0.228);
INSERT INTO [Players_Pre] VALUES (63,'Donovan','Jastwick',5,4,21,82,237,'6-10','Western Melwyn',1,55,0,0,1,12,0,0,0,3,1460000,1530000,1600000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,96.0,100.0,74,77,63,12,92,79,18,63,37,10,3,14,37,38,8,61,71,51,61,52,61,56,65,14,14,64,76,16,24,80,80,54,65,34,45,64,73,39,48,58,68,43,55,52,61,41,50,3.1,2.8,1.1,0.3,0.3,0.8,0.463,0.635,0.136);
INSERT INTO [Players_Pre] VALUES (64,'Eddie','Pellner',5,5,33,85,261,'7-1','Western Ashwood',1,38,0,0,1,16,0,11,0,6,8100000,8500000,8910000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,89.0,100.0,86,81,53,82,65,73,80,42,40,81,1,25,18,51,5,83,83,88,88,79,79,73,73,17,17,83,83,12,12,92,92,61,61,38,38,67,67,46,46,82,82,47,47,72,72,45,45,19.0,12.5,2.7,0.6,3.0,2.5,0.635,0.67,0.11);
INSERT INTO [Players_Pre] VALUES (65,'Owen','Bramick',5,5,30,85,268,'7-1','Western Daldale',1,43,0,0,1,6,0,8,0,1,3450000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,74.0,100.0,98,90,67,5,93,45,18,47,41,70,2,23,15,55,5,60,60,66,66,72,72,65,65,16,16,76,76,8,8,88,88,57,57,30,30,62,62,42,42,73,73,39,39,54,54,40,40,6.6,6.3,1.4,0.4,1.3,1.2,0.569,0.629,0.102);
INSERT INTO [Players_Pre] VALUES (66,'Coran','Hargford',6,1,25,74,176,'6-2','Australia',3,13,0,0,2,2,0,4,3,3,5980000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,71.0,100.0,94,90,41,30,87,94,80,51,65,95,15,0,47,18,20,72,76,34,39,72,78,72,77,18,18,44,49,37,41,84,84,51,55,43,47,79,84,83,87,37,42,76,81,66,71,64,68,15.4,3.2,7.5,1.3,0.2,3.4,0.45,0.805,0.394);
INSERT INTO [Players_Pre] VALUES (67,'Lucas','Dunham',6,1,31,77,164,'6-5','Central Dorstone',1,16,0,0,1,14,0,8,0,5,4750000,4980000,5220000,5460000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,65.0,100.0,98,69,46,38,50,87,88,37,87,26,10,4,39,21,26,58,58,33,33,67,67,65,65,14,14,39,39,34,34,81,81,50,50,42,42,78,78,75,75,35,35,73,73,66,66,61,61,11.0,1.3,4.8,0.8,0.2,2.4,0.437,0.755,0.344);
INSERT INTO [Players_Pre] VALUES (68,'Eric','Haskson',6,2,33,74,210,'6-2','Southern Dorridge',1,19,0,0,0,0,0,11,0,5,4960000,5200000,5450000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,74.0,100.0,79,71,80,77,62,75,67,55,60,19,12,0,49,11,28,69,69,37,37,66,66,61,61,17,17,43,43,35,35,82,82,51,51,42,42,81,81,66,66,41,41,54,54,72,72,52,52,19.5,3.0,4.3,1.0,0.5,2.9,0.433,0.825,0.329);
INSERT INTO [Players_Pre] VALUES (69,'Darius','Lowrridge',6,2,29,76,216,'6-4','Central Havmont',1,15,0,0,1,5,0,7,0,2,2810000,2950000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,61.0,100.0,76,91,77,69,81,25,80,72,75,17,12,1,45,12,30,58,58,34,34,51,51,56,56,15,15,42,42,31,31,78,78,50,50,38,38,72,72,58,58,38,38,48,48,64,64,47,47,9.4,2.4,1.9,0.5,0.3,1.5,0.404,0.731,0.314);
INSERT INTO [Players_Pre] VALUES (70,'Willis','Quillson',6,2,27,79,212,'6-7','Central Norfield',1,20,0,0,1,6,0,4,0,5,1160000,1210000,1270000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,60.0,100.0,86,84,70,59,28,13,47,90,16,18,9,6,47,11,27,46,48,31,32,55,57,55,56,9,9,38,39,32,34,75,75,45,47,39,40,68,70,50,52,32,34,49,51,54,55,41,42,4.7,0.8,1.1,0.3,0.2,1.0,0.404,0.695,0.326);
INSERT INTO [Players_Pre] VALUES (71,'Dwayne','Vandfield',6,3,34,79,199,'6-7','Central Fenmore',1,25,0,0,1,8,0,13,0,7,8340000,8750000,9170000,9590000,10000000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,66.0,100.0,52,75,40,95,34,89,11,61,6,13,8,11,38,22,21,67,67,46,46,68,68,72,72,19,19,57,57,33,33,84,84,56,56,41,41,75,75,63,63,50,50,55,55,77,77,57,57,21.3,6.3,4.4,1.0,0.9,3.1,0.484,0.737,0.315);
INSERT INTO [Players_Pre] VALUES (72,'Derrick','Jasthart',6,3,34,77,233,'6-5','Western Galcliff',1,6,0,0,2,13,0,11,0,4,3250000,3410000,3570000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,1,1,0,0,69.0,100.0,87,80,56,67,18,20,41,87,9,54,9,10,39,19,23,69,69,41,41,66,66,62,62,12,12,52,52,28,28,81,81,50,50,38,38,70,70,59,59,44,44,46,46,60,60,52,52,9.0,3.3,2.1,0.6,0.4,1.5,0.43,0.675,0.291);
INSERT INTO [Players_Pre] VALUES (73,'Kaanan','Gurir',6,3,32,80,196,'6-8','Turkey',18,44,0,0,2,16,0,10,1,2,2040000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,0,0,81.0,100.0,48,84,69,36,13,49,88,87,50,30,12,8,37,22,21,54,54,36,36,60,60,50,50,13,13,45,45,26,26,77,77,48,48,35,35,69,69,47,47,44,44,41,41,60,60,45,45,5.8,1.6,0.7,0.4,0.1,0.9,0.411,0.666,0.245);
INSERT INTO [Players_Pre] VALUES (74,'Felael','Garandez',6,4,23,81,236,'6-9','Puerto Rico',23,46,0,0,1,21,0,1,3,4,7650000,8030000,8410000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,63.0,100.0,54,78,67,95,74,46,77,37,86,74,3,15,37,42,3,72,80,57,67,60,67,60,68,15,15,71,79,25,35,89,89,54,64,39,47,72,79,49,57,65,74,48,57,68,77,44,52,17.7,9.6,3.2,0.6,1.4,2.5,0.537,0.727,0.276);
INSERT INTO [Players_Pre] VALUES (75,'Theo','Blaylow',6,4,24,82,230,'6-10','Eastern Corcliff',1,29,0,0,1,18,0,2,0,5,3580000,3750000,3930000,4110000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,92.0,100.0,52,74,62,6,28,76,15,22,70,81,9,11,33,42,5,53,61,50,57,60,65,53,60,10,10,61,68,14,19,83,83,51,57,36,42,64,71,41,46,63,70,44,50,59,65,38,44,8.8,4.9,2.0,0.4,0.7,1.5,0.462,0.654,0.16);
INSERT INTO [Players_Pre] VALUES (76,'Chad','Caldwood',6,4,25,81,232,'6-9','Central Hardale',1,52,0,0,1,23,0,3,0,2,820000,860000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,100.0,100.0,54,93,95,23,51,23,32,37,46,38,3,15,38,41,3,47,51,48,53,50,55,45,50,7,7,55,59,6,11,77,77,49,54,33,38,58,64,33,37,52,56,34,39,42,48,34,39,2.8,2.6,0.4,0.2,0.3,0.6,0.465,0.573,0.033);
INSERT INTO [Players_Pre] VALUES (77,'Carl','Kirbton',6,5,27,81,258,'6-9','Western Lordale',1,37,0,0,2,11,0,6,0,5,6680000,7010000,7340000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,82.0,100.0,61,96,92,94,89,79,25,31,88,55,6,23,9,57,5,66,68,71,73,64,65,64,65,18,18,75,77,11,12,86,86,59,60,31,32,57,59,41,43,77,79,41,42,60,62,39,41,13.1,10.1,2.2,0.5,2.1,1.9,0.606,0.566,0.096);
INSERT INTO [Players_Pre] VALUES (78,'Edward','Vandwick',6,5,34,83,284,'6-11','Eastern Marford',1,36,0,0,1,25,0,12,0,2,4850000,5090000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,88.0,100.0,61,98,76,7,37,70,13,55,33,75,4,21,23,51,1,57,57,69,69,51,51,63,63,13,13,71,71,8,8,78,78,57,57,31,31,55,55,36,36,59,59,38,38,59,59,37,37,9.3,5.2,1.0,0.2,1.3,1.3,0.563,0.569,0.076);
INSERT INTO [Players_Pre] VALUES (79,'Mark','Morham',7,1,21,77,173,'6-5','Bramstone Tech',1,15,0,0,1,25,0,0,0,3,7500000,7870000,8250000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,61.0,100.0,99,68,72,32,34,13,61,47,62,82,13,2,43,17,25,76,87,34,45,81,90,67,77,22,22,46,53,36,45,92,92,53,64,45,56,81,89,90,99,39,50,84,95,80,88,67,76,21.6,3.2,8.7,1.4,0.3,4.2,0.446,0.785,0.355);
INSERT INTO [Players_Pre] VALUES (80,'Clarence','Ashby',7,1,26,76,180,'6-4','Dalmore College',1,1,0,0,1,7,0,5,0,5,2550000,2670000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,67.0,100.0,63,97,60,70,86,16,28,27,82,46,12,0,49,19,20,58,62,33,37,61,65,58,61,16,16,43,47,33,36,82,82,50,53,39,43,74,78,78,81,36,40,65,69,59,63,62,65,9.2,2.2,3.7,0.7,0.3,2.0,0.408,0.744,0.337);
INSERT INTO [Players_Pre] VALUES (81,'Lawrence','Martton',7,2,23,79,191,'6-7','Quarshire University',1,23,0,0,0,0,0,1,0,6,5620000,5900000,6180000,6460000,6740000,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,80.0,100.0,75,79,68,77,39,31,12,91,18,46,10,6,44,13,27,84,90,40,49,83,89,72,79,22,22,53,59,41,48,88,88,54,61,44,51,82,89,80,88,46,54,67,75,76,82,67,77,19.9,5.1,6.0,1.3,0.6,3.4,0.476,0.847,0.39);
INSERT INTO [Players_Pre] VALUES (82,'David','Blaywick',7,2,21,75,192,'6-3','Eastern Marford',1,0,0,0,1,20,0,0,0,2,2420000,2540000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,60.0,100.0,91,88,92,32,24,77,31,15,42,65,15,5,41,13,26,67,76,34,43,58,68,63,75,16,16,41,51,34,43,84,84,50,61,40,49,74,85,67,77,39,46,58,67,66,76,50,61,10.5,2.3,3.1,0.6,0.2,1.9,0.443,0.736,0.327);
INSERT INTO [Players_Pre] VALUES (83,'Elijah','Kirbridge',7,2,25,80,219,'6-8','Dormont State',1,18,0,0,0,0,0,3,0,2,820000,860000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,88.0,100.0,49,79,48,35,50,92,32,31,43,46,9,5,47,9,30,47,52,32,37,42,47,46,51,11,11,39,43,32,37,75,75,46,51,38,42,65,69,49,55,33,37,40,44,58,63,38,43,4.6,0.6,0.7,0.3,0.1,0.8,0.383,0.676,0.293);
INSERT INTO [Players_Pre] VALUES (84,'Shawn','Martton',7,3,22,80,204,'6-8','Brymont College',1,27,0,0,1,29,0,0,0,3,6270000,6580000,6890000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,95.0,100.0,97,88,57,79,78,73,38,14,51,37,13,9,39,17,22,73,84,48,60,72,82,76,84,17,17,57,65,37,48,87,87,55,65,42,51,76,87,66,76,51,62,56,67,80,88,60,69,22.8,6.5,4.6,1.3,0.9,3.3,0.472,0.75,0.36);
INSERT INTO [Players_Pre] VALUES (85,'Cameron','Cranecott',7,3,33,79,200,'6-7','Falmore Tech',1,32,0,0,1,8,0,12,0,2,1800000,1890000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,73.0,100.0,93,65,78,34,36,75,61,35,20,54,11,9,45,18,17,53,53,39,39,67,67,63,63,14,14,50,50,32,32,84,84,54,54,40,40,71,71,53,53,45,45,45,45,58,58,49,49,9.2,3.4,2.1,0.7,0.4,1.6,0.452,0.725,0.349);
INSERT INTO [Players_Pre] VALUES (86,'Kendall','Brockhart',7,3,30,80,229,'6-8','Northern Dorbrook',1,12,0,0,1,25,0,8,0,6,1140000,1190000,1250000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,0,77.0,100.0,71,99,41,86,70,77,17,29,58,94,9,6,42,22,21,45,45,36,36,50,50,49,49,11,11,48,48,23,23,75,75,50,50,34,34,63,63,48,48,36,36,40,40,58,58,39,39,5.4,1.6,0.5,0.3,0.2,0.9,0.385,0.647,0.246);
INSERT INTO [Players_Pre] VALUES (87,'Byron','Grovridge',7,4,33,81,220,'6-9','Western Dunmore',1,51,0,0,1,10,0,12,0,1,10310000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,100.0,100.0,51,77,85,32,22,38,18,66,50,51,5,14,35,42,4,75,75,75,75,83,83,71,71,18,18,81,81,23,23,88,88,60,60,40,40,72,72,53,53,77,77,49,49,78,78,49,49,22.3,11.3,3.4,0.8,2.3,2.9,0.561,0.694,0.216);
INSERT INTO [Players_Pre] VALUES (88,'Cameron','Hollisson',7,4,24,83,241,'6-11','Dalwyn State',1,38,0,0,0,0,0,1,0,3,3440000,3610000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,88.0,100.0,77,67,65,72,37,18,79,44,78,82,7,13,33,38,9,72,77,60,67,59,66,57,63,17,17,68,76,23,29,87,87,53,59,38,43,69,75,48,56,59,66,44,52,59,65,44,52,9.6,5.4,1.7,0.5,1.0,1.5,0.476,0.699,0.224);
INSERT INTO [Players_Pre] VALUES (89,'Brian','Nashhart',7,4,32,83,219,'6-11','Lorview Tech',1,22,0,0,1,15,0,10,0,4,1340000,1400000,1470000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,0,61.0,100.0,72,99,88,70,80,89,82,28,62,10,7,11,35,40,7,52,52,52,52,56,56,51,51,10,10,61,61,15,15,74,74,52,52,32,32,58,58,36,36,51,51,39,39,51,51,35,35,4.6,2.3,0.5,0.1,0.5,0.8,0.429,0.582,0.14);
INSERT INTO [Players_Pre] VALUES (90,'Nelson','Quillson',7,5,26,84,256,'7-0','Glenridge University',1,52,0,0,1,17,0,3,0,4,6290000,6600000,6910000,7230000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,85.0,100.0,62,93,93,25,54,42,37,78,59,66,4,21,19,55,1,69,73,76,79,70,74,68,71,16,16,80,83,15,19,88,88,60,63,33,36,67,69,44,47,75,78,47,50,61,64,41,44,13.8,11.2,3.0,0.4,2.4,2.2,0.613,0.666,0.13);
INSERT INTO [Players_Pre] VALUES (91,'Tyler','Vickman',7,5,29,84,262,'7-0','Selridge College',1,49,0,0,2,20,0,7,0,3,4480000,4700000,4920000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,68.0,100.0,83,88,79,8,95,81,17,47,73,44,2,25,20,51,2,72,72,72,72,76,76,61,61,18,18,72,72,9,9,86,86,60,60,33,33,67,67,39,39,73,73,41,41,61,61,40,40,8.3,6.6,1.7,0.4,1.5,1.4,0.581,0.667,0.103);
INSERT INTO [Players_Pre] VALUES (92,'Perry','Tullstead',8,1,25,72,170,'6-0','Southern Oakmore',1,9,0,0,1,2,0,3,0,3,6910000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,81.0,100.0,85,97,91,31,27,54,24,48,35,78,15,0,43,19,23,74,79,36,40,85,89,73,79,19,19,48,53,41,47,94,94,52,57,45,51,84,88,86,91,41,45,87,93,81,86,75,79,22.3,4.4,9.0,1.8,0.4,4.3,0.445,0.83,0.42);
INSERT INTO [Players_Pre] VALUES (93,'Stanley','Oswton',8,1,31,75,173,'6-3','Holleigh Tech',1,24,0,0,1,29,0,9,0,3,2690000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,80.0,100.0,47,76,77,57,36,51,68,16,74,89,10,0,53,17,20,72,72,33,33,66,66,66,66,17,17,43,43,34,34,86,86,52,52,40,40,81,81,73,73,35,35,77,77,62,62,64,64,10.3,2.0,4.7,0.9,0.2,2.3,0.403,0.815,0.329);
INSERT INTO [Players_Pre] VALUES (94,'Donovan','Ashwick',8,2,29,80,197,'6-8','Central Dorridge',1,11,0,0,2,29,0,7,0,7,6970000,7310000,7660000,8010000,8360000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,86.0,100.0,99,75,43,52,12,49,39,53,56,73,9,6,46,13,26,81,81,42,42,77,77,76,76,21,21,55,55,40,40,96,96,55,55,46,46,90,90,82,82,48,48,70,70,84,84,72,72,24.0,5.4,6.6,1.7,0.7,3.9,0.478,0.875,0.401);
INSERT INTO [Players_Pre] VALUES (95,'Byron','Fennford',8,2,32,78,205,'6-6','Yarhaven State',1,7,0,0,0,0,0,11,0,4,3350000,3510000,3680000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,66.0,100.0,73,85,63,29,31,57,65,82,16,35,12,6,48,8,26,72,72,38,38,72,72,67,67,17,17,48,48,35,35,83,83,53,53,44,44,78,78,74,74,42,42,62,62,70,70,54,54,11.6,2.5,3.2,0.7,0.4,2.0,0.46,0.808,0.377);
INSERT INTO [Players_Pre] VALUES (96,'Felix','Halfield',8,2,24,78,205,'6-6','Eastern Quarshire',1,3,0,0,1,8,0,2,0,2,790000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,65.0,100.0,77,94,47,16,56,30,50,49,32,37,14,4,46,8,28,45,52,33,38,46,54,52,57,9,9,37,42,30,36,79,79,49,55,37,44,70,76,59,66,32,38,46,51,56,62,44,50,5.1,1.1,1.0,0.3,0.1,1.0,0.367,0.712,0.288);
INSERT INTO [Players_Pre] VALUES (97,'Morgan','Kirbing',8,3,27,82,235,'6-10','Tamleigh Tech',1,8,0,0,1,14,0,4,0,4,6910000,7250000,7600000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,0,1,1,1,100.0,100.0,89,93,79,55,85,55,92,80,17,20,10,11,38,22,19,75,76,51,52,75,77,77,79,21,21,65,67,37,38,94,94,59,61,45,46,79,80,68,70,56,58,65,66,87,88,59,61,24.7,8.1,6.0,1.3,1.2,3.8,0.541,0.785,0.366);
INSERT INTO [Players_Pre] VALUES (98,'Paul','Ulmridge',8,3,26,79,209,'6-7','Wesridge College',1,36,0,0,2,15,0,3,0,4,2440000,2560000,2680000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,85.0,100.0,77,79,64,32,71,25,25,74,48,72,12,9,35,21,23,61,63,43,46,60,64,62,66,17,17,52,55,31,34,89,89,54,57,41,45,77,80,63,66,48,51,51,55,65,68,56,60,9.9,3.5,2.5,0.8,0.4,1.7,0.459,0.796,0.283);
INSERT INTO [Players_Pre] VALUES (99,'Leonard','Morton',8,3,24,81,206,'6-9','Western Cresmore',1,40,0,0,0,0,0,3,0,1,820000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,93.0,100.0,74,82,47,63,71,69,30,87,44,16,8,5,50,20,17,52,60,40,46,58,65,49,56,8,8,42,50,28,34,79,79,47,52,37,45,64,72,51,56,43,48,39,45,53,60,41,48,4.3,1.4,0.7,0.3,0.3,0.8,0.412,0.63,0.252);
INSERT INTO [Players_Pre] VALUES (100,'Harold','Marters',8,4,26,81,254,'6-9','Pelhurst College',1,38,0,0,1,6,0,5,0,6,6910000,7250000,7600000,7940000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,92.0,100.0,75,84,69,43,5,38,31,15,55,11,4,13,31,43,9,78,82,73,77,85,89,78,81,19,19,86,90,33,36,92,92,59,61,41,45,78,81,55,57,78,81,52,56,74,78,51,53,19.9,12.3,3.9,0.8,2.2,2.9,0.554,0.778,0.318);
INSERT INTO [Players_Pre] VALUES (101,'Lamioune','Foll',8,4,27,80,216,'6-8','Senegal',21,48,0,0,0,0,0,6,4,4,3210000,3370000,3530000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,83.0,100.0,94,71,67,44,35,47,86,38,13,61,9,14,34,39,4,67,68,58,60,59,60,57,59,14,14,72,74,16,18,86,86,57,59,38,39,65,66,48,49,59,61,47,49,59,60,45,47,9.0,5.9,1.9,0.5,0.9,1.5,0.509,0.678,0.151);
INSERT INTO [Players_Pre] VALUES (102,'Patrick','Martby',8,4,28,82,245,'6-10','Eastern Norwood',1,29,0,0,1,27,0,6,0,3,2500000,2620000,2750000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,97.0,100.0,59,89,88,67,34,21,85,88,48,75,7,17,30,41,5,53,53,56,56,65,65,57,57,15,15,69,69,17,17,78,78,52,52,34,34,62,62,41,41,63,63,39,39,58,58,44,44,5.6,2.8,0.5,0.2,0.5,0.9,0.503,0.592,0.198);
INSERT INTO [Players_Pre] VALUES (103,'Julian','Saxwick',8,5,28,82,248,'6-10','Eastern Wildale',1,34,0,0,1,28,0,6,0,6,6910000,7250000,7600000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,87.0,100.0,65,69,64,36,90,42,26,73,39,62,3,22,22,53,0,89,89,85,85,90,90,80,80,24,24,87,87,17,17,95,95,63,63,39,39,74,74,47,47,84,84,52,52,73,73,47,47,19.9,13.1,3.5,0.7,2.8,2.8,0.627,0.768,0.0);
INSERT INTO [Players_Pre] VALUES (104,'Lamar','Stedwell',8,5,23,85,248,'7-1','Eastern Wildale',1,45,0,0,1,19,0,2,0,4,3600000,3780000,3960000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,67.0,100.0,54,94,61,95,61,94,34,37,22,73,3,20,17,56,4,66,72,73,80,70,77,70,79,17,17,73,80,9,18,86,86,57,64,33,40,66,74,44,54,68,76,43,49,60,70,39,47,8.7,6.1,1.7,0.4,1.3,1.4,0.547,0.672,0.086);
INSERT INTO [Players_Pre] VALUES (105,'Blake','Craneworth',9,1,22,71,172,'5-11','Eastern Wildale',1,6,0,0,1,24,0,1,0,3,6320000,6630000,6950000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,86.0,100.0,72,68,77,7,63,18,24,95,38,15,12,0,51,17,20,71,80,33,43,77,85,67,77,15,15,46,55,35,43,85,85,50,58,45,54,82,94,79,87,38,49,74,83,71,80,65,76,18.9,3.3,7.1,1.4,0.2,3.6,0.425,0.805,0.331);
INSERT INTO [Players_Pre] VALUES (106,'Jason','Eldman',9,1,26,74,195,'6-2','Southern Dalmont',1,24,0,0,0,0,0,3,0,3,3790000,3970000,4160000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,89.0,100.0,98,99,87,79,67,27,27,63,32,12,13,0,44,18,25,56,59,32,35,64,67,59,61,16,16,38,41,31,34,84,84,46,50,41,45,79,82,76,79,35,38,69,71,62,66,54,58,8.6,1.0,4.4,0.8,0.2,2.1,0.38,0.805,0.325);
INSERT INTO [Players_Pre] VALUES (107,'Warren','Brockwell',9,2,27,80,197,'6-8','Northern Cresmont',1,16,0,0,1,20,0,4,0,4,7430000,7800000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,90.0,100.0,68,96,93,13,7,19,78,35,15,56,15,4,42,11,28,75,76,38,40,63,64,66,68,16,16,50,51,38,40,83,83,52,53,45,47,79,80,71,72,43,45,56,58,75,77,61,63,19.3,4.6,4.2,1.2,0.5,2.9,0.463,0.776,0.402);
INSERT INTO [Players_Pre] VALUES (108,'Russell','Lindton',9,2,28,77,221,'6-5','Southern Norstone',1,1,0,0,2,23,0,7,0,5,2200000,2310000,2420000,2530000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,87.0,100.0,64,73,44,27,62,35,79,63,60,57,12,6,43,8,31,62,62,36,36,55,55,57,57,13,13,40,40,35,35,82,82,48,48,39,39,71,71,66,66,38,38,52,52,58,58,48,48,8.0,1.3,2.7,0.4,0.3,1.6,0.397,0.724,0.367);
INSERT INTO [Players_Pre] VALUES (109,'Troy','Brocklow',9,2,30,79,200,'6-7','Galmont Tech',1,9,0,0,2,7,0,9,0,4,1140000,1190000,1250000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,97.0,100.0,62,96,57,7,12,95,51,32,58,90,12,1,49,13,25,47,47,33,33,42,42,47,47,10,10,37,37,33,33,74,74,45,45,38,38,69,69,50,50,34,34,45,45,54,54,49,49,3.8,0.8,1.1,0.4,0.1,0.9,0.388,0.718,0.341);
INSERT INTO [Players_Pre] VALUES (110,'Arthur','Blayfield',9,3,22,77,222,'6-5','Western Daldale',1,31,0,0,2,29,0,0,0,3,8410000,8830000,9250000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,69.0,100.0,90,85,73,82,8,43,43,31,8,87,11,7,44,21,17,67,79,51,61,71,81,70,77,17,17,58,66,36,46,91,91,54,62,43,52,77,88,67,76,55,66,58,66,76,86,54,63,21.1,6.6,4.8,1.1,1.1,3.2,0.495,0.772,0.379);
INSERT INTO [Players_Pre] VALUES (111,'Greg','Martton',9,3,23,77,212,'6-5','Daldale College',1,32,0,0,0,0,0,2,0,5,4800000,5040000,5280000,5520000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,73.0,100.0,58,95,55,73,47,51,52,17,80,91,11,7,42,22,18,67,74,45,54,61,69,57,66,17,17,55,63,29,36,83,83,54,62,38,46,70,78,59,68,44,52,52,62,70,77,50,57,11.8,3.5,2.7,0.6,0.6,1.9,0.443,0.687,0.303);
INSERT INTO [Players_Pre] VALUES (112,'Ray','Bramwell',9,3,22,79,220,'6-7','Central Normont',1,8,0,0,1,9,0,0,0,1,600000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,75.0,100.0,46,94,92,75,5,93,93,40,62,38,7,6,49,19,19,48,58,35,44,52,62,53,61,8,8,42,51,27,38,75,75,49,57,34,46,65,74,45,55,39,48,44,52,46,56,44,52,3.3,0.8,0.8,0.4,0.2,0.8,0.368,0.62,0.262);
INSERT INTO [Players_Pre] VALUES (113,'Ian','Wicker',9,4,28,82,252,'6-10','Tamford College',1,29,0,0,0,0,0,7,0,2,7260000,7620000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,73.0,100.0,57,68,90,81,5,70,76,32,57,41,6,15,32,39,8,64,64,61,61,61,61,69,69,16,16,71,71,22,22,84,84,54,54,39,39,71,71,49,49,68,68,43,43,64,64,46,46,14.6,9.7,2.3,0.8,1.7,2.0,0.51,0.711,0.226);
INSERT INTO [Players_Pre] VALUES (114,'Howard','Martlow',9,4,31,83,218,'6-11','Western Cresmore',1,46,0,0,1,6,0,9,0,3,4490000,4710000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,66.0,100.0,85,88,52,88,40,47,72,49,22,86,8,16,29,39,8,55,55,57,57,63,63,58,58,15,15,66,66,19,19,82,82,52,52,38,38,67,67,47,47,60,60,45,45,55,55,39,39,7.8,5.5,1.5,0.2,1.0,1.3,0.479,0.664,0.201);
INSERT INTO [Players_Pre] VALUES (115,'Lawrence','Elmridge',9,4,30,81,248,'6-9','Calmont State',1,47,0,0,1,5,0,9,0,4,1140000,1190000,1250000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,0,89.0,100.0,62,89,66,45,48,46,41,88,41,13,7,15,29,40,9,41,41,50,50,46,46,51,51,7,7,51,51,9,9,77,77,51,51,31,31,57,57,33,33,52,52,33,33,43,43,35,35,2.6,1.9,0.2,0.1,0.3,0.6,0.433,0.545,0.073);
INSERT INTO [Players_Pre] VALUES (116,'Stanley','Dunwood',9,5,24,82,262,'6-10','Northern Wesridge',1,43,0,0,0,0,0,1,0,3,6990000,7330000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,66.0,100.0,88,99,83,31,5,37,84,12,70,66,2,24,15,55,4,69,77,78,85,61,69,64,70,15,15,77,83,9,16,83,83,56,63,30,35,58,65,40,47,67,74,42,47,65,72,41,46,16.5,9.8,2.0,0.6,2.4,2.1,0.56,0.582,0.104);
INSERT INTO [Players_Pre] VALUES (117,'Harold','Grovmore',9,5,30,81,250,'6-9','Western Salshire',1,45,0,0,1,21,0,7,0,4,3730000,3910000,4100000,4280000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,75.0,100.0,83,73,44,37,91,93,69,50,19,23,5,19,20,55,1,60,60,67,67,57,57,59,59,14,14,66,66,8,8,85,85,54,54,30,30,55,55,36,36,60,60,36,36,57,57,37,37,8.4,5.6,1.0,0.3,1.2,1.2,0.553,0.554,0.104);
INSERT INTO [Players_Pre] VALUES (118,'Zorko','Jelic',10,1,27,71,193,'5-11','Croatia',7,4,0,0,1,20,0,5,4,6,6370000,6680000,7000000,7320000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,0,0,0,0,62.0,100.0,65,80,40,17,79,75,78,81,89,27,13,0,50,16,21,90,91,36,38,87,89,78,79,20,20,47,48,40,41,94,94,54,56,48,50,90,92,85,87,41,42,84,85,85,86,80,81,24.5,3.4,9.0,1.9,0.5,4.5,0.47,0.913,0.43);
INSERT INTO [Players_Pre] VALUES (119,'Perry','Vanders',10,1,32,75,155,'6-3','Harview Tech',1,8,0,0,2,14,0,11,0,3,2600000,2730000,2860000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,76.0,100.0,55,74,54,16,70,48,45,36,55,73,12,4,45,19,20,61,61,33,33,66,66,61,61,17,17,44,44,33,33,82,82,48,48,40,40,78,78,72,72,38,38,78,78,67,67,64,64,10.7,2.5,5.2,1.0,0.2,2.5,0.404,0.802,0.36);
INSERT INTO [Players_Pre] VALUES (120,'Spencer','Vickers',10,2,24,80,224,'6-8','Ravview College',1,15,0,0,1,25,0,3,0,4,4060000,4260000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,80.0,100.0,63,92,41,17,77,64,18,52,12,77,13,6,45,10,26,82,90,39,45,81,89,69,76,17,17,47,52,40,46,89,89,56,62,47,54,86,93,74,81,42,48,66,72,78,85,66,71,21.8,3.8,6.2,1.5,0.5,3.6,0.509,0.848,0.389);
INSERT INTO [Players_Pre] VALUES (121,'Darnell','Saxfield',10,2,25,80,206,'6-8','Yarfield State',1,23,0,0,1,28,0,4,0,2,2790000,2920000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,73.0,100.0,99,96,43,17,79,38,52,52,35,14,9,4,49,8,30,74,80,35,39,62,68,69,74,16,16,44,50,38,44,83,83,50,56,44,50,79,83,64,68,41,47,58,62,77,81,55,60,13.6,2.4,3.2,0.8,0.2,2.2,0.451,0.785,0.385);
INSERT INTO [Players_Pre] VALUES (122,'Arthur','Thornmore',10,2,32,77,213,'6-5','Northern Marshire',1,7,0,0,1,7,0,11,0,5,1320000,1380000,1450000,1510000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,82.0,100.0,53,81,55,30,57,75,44,18,48,34,14,6,45,8,27,59,59,33,33,50,50,51,51,11,11,40,40,32,32,80,80,48,48,39,39,75,75,54,54,35,35,52,52,63,63,54,54,5.3,0.8,1.5,0.4,0.1,1.1,0.4,0.772,0.342);
INSERT INTO [Players_Pre] VALUES (123,'Alvin','Elmson',10,3,31,80,198,'6-8','Western Ardmont',1,6,0,0,1,28,0,8,0,7,7650000,8030000,8410000,8790000,9180000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,88.0,100.0,52,82,90,33,45,31,58,35,21,46,10,5,44,20,21,88,88,55,55,90,90,77,77,23,23,63,63,40,40,96,96,60,60,44,44,83,83,68,68,60,60,63,63,84,84,67,67,23.7,7.8,5.7,1.3,1.4,3.6,0.488,0.802,0.407);
INSERT INTO [Players_Pre] VALUES (124,'Isaiah','Haskworth',10,3,24,78,208,'6-6','Central Torridge',1,27,0,0,1,4,0,1,0,4,2620000,2750000,2880000,3010000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,79.0,100.0,63,69,70,15,33,41,83,32,6,81,8,7,43,23,19,66,74,42,50,63,70,66,74,14,14,51,57,32,38,83,83,51,58,39,45,75,83,56,63,51,59,48,54,70,78,50,55,11.0,3.8,1.8,0.5,0.5,1.6,0.45,0.769,0.344);
INSERT INTO [Players_Pre] VALUES (125,'Nadon','Benaham',10,3,25,78,195,'6-6','Israel',19,14,0,0,1,21,0,2,4,5,1410000,1480000,1550000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,96.0,100.0,47,68,66,18,90,69,83,61,23,77,8,6,47,20,19,54,58,41,45,59,63,54,59,15,15,49,54,27,31,82,82,49,55,38,42,68,73,50,54,47,53,48,53,59,64,52,57,4.5,1.7,1.2,0.4,0.4,1.0,0.422,0.706,0.241);
INSERT INTO [Players_Pre] VALUES (126,'Vince','Brocklow',10,4,31,82,224,'6-10','Central Torridge',1,28,0,0,1,29,0,10,0,4,6090000,6390000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,92.0,100.0,85,88,90,66,57,94,33,93,83,10,6,13,39,38,4,86,86,76,76,83,83,70,70,18,18,83,83,26,26,92,92,61,61,42,42,77,77,54,54,71,71,53,53,71,71,52,52,18.9,11.7,3.8,0.8,2.4,2.8,0.554,0.759,0.231);
INSERT INTO [Players_Pre] VALUES (127,'Chase','Ashcott',10,4,34,83,219,'6-11','Northern Havmore',1,43,0,0,0,0,0,12,0,4,2470000,2590000,2710000,2840000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,80.0,100.0,45,75,73,60,77,12,75,93,50,53,6,11,35,42,6,66,66,56,56,70,70,59,59,16,16,66,66,20,20,84,84,56,56,35,35,70,70,49,49,59,59,48,48,61,61,41,41,8.7,4.8,2.0,0.5,0.9,1.5,0.493,0.716,0.19);
INSERT INTO [Players_Pre] VALUES (128,'Corey','Ulmland',10,4,32,83,236,'6-11','Ketview University',1,24,0,0,1,15,0,10,0,4,2160000,2260000,2370000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,84.0,100.0,48,95,61,14,48,90,20,33,85,60,8,13,27,43,9,61,61,56,56,52,52,54,54,11,11,61,61,15,15,81,81,54,54,37,37,67,67,39,39,63,63,44,44,61,61,42,42,4.7,3.0,1.3,0.3,0.6,1.0,0.48,0.648,0.154);
INSERT INTO [Players_Pre] VALUES (129,'Ronald','Newbworth',10,5,33,85,246,'7-1','Eastern Weswyn',1,55,0,0,1,25,0,11,0,4,6750000,7080000,7420000,7760000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,97.0,100.0,83,75,95,31,45,31,31,35,68,29,2,21,19,53,5,74,74,91,91,83,83,72,72,20,20,84,84,17,17,87,87,63,63,38,38,68,68,48,48,85,85,48,48,75,75,43,43,20.0,13.0,3.4,0.5,3.1,2.8,0.611,0.673,0.189);
INSERT INTO [Players_Pre] VALUES (130,'Alex','Kendwood',10,5,33,83,280,'6-11','Dormont State',1,50,0,0,2,3,0,12,0,4,2850000,2990000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,100.0,100.0,97,78,64,51,35,53,85,38,63,17,1,20,18,57,4,60,60,65,65,58,58,59,59,16,16,72,72,9,9,81,81,56,56,31,31,58,58,43,43,72,72,43,43,61,61,42,42,9.3,6.5,1.4,0.3,1.2,1.4,0.553,0.557,0.09);
INSERT INTO [Players_Pre] VALUES (131,'Simon','Garrley',11,1,33,71,160,'5-11','Western Selford',1,22,0,0,1,6,0,11,0,6,6010000,6310000,6610000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,0,0,0,0,91.0,100.0,71,84,51,70,48,78,60,35,75,47,13,0,43,18,26,72,72,33,33,61,61,61,61,13,13,41,41,35,35,84,84,49,49,42,42,81,81,72,72,38,38,74,74,68,68,62,62,18.0,2.9,7.2,1.3,0.2,3.5,0.403,0.805,0.329);
INSERT INTO [Players_Pre] VALUES (132,'Philip','Quillcott',11,1,29,75,157,'6-3','Pelfield State',1,9,0,0,1,23,0,6,0,6,4460000,4680000,4900000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,72.0,100.0,79,82,70,41,89,32,58,73,45,33,15,5,37,21,22,55,55,33,33,58,58,63,63,11,11,40,40,30,30,80,80,46,46,40,40,72,72,72,72,36,36,67,67,64,64,55,55,10.9,1.5,4.1,0.6,0.2,2.2,0.423,0.738,0.329);
INSERT INTO [Players_Pre] VALUES (133,'Amiatan','Golari',11,2,28,76,191,'6-4','Israel',19,18,0,0,0,0,0,5,1,6,7000000,7350000,7700000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,70.0,100.0,88,94,62,76,56,19,73,23,73,71,15,6,43,9,27,64,64,38,38,68,68,67,67,15,15,46,46,39,39,89,89,54,54,42,42,82,82,67,67,40,40,63,63,72,72,64,64,18.9,3.3,5.2,1.3,0.4,3.1,0.46,0.811,0.385);
INSERT INTO [Players_Pre] VALUES (134,'Corey','Ashwell',11,2,33,75,196,'6-3','Northern Dorbrook',1,12,0,0,2,20,0,12,0,6,1390000,1450000,1520000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,66.0,100.0,55,78,79,55,39,88,75,40,63,75,14,1,47,8,30,55,55,35,35,56,56,53,53,13,13,38,38,34,34,78,78,48,48,38,38,68,68,63,63,33,33,43,43,54,54,51,51,6.7,1.3,1.7,0.6,0.3,1.3,0.382,0.704,0.361);
INSERT INTO [Players_Pre] VALUES (135,'Keith','Ashwick',11,2,30,74,211,'6-2','Southern Dorbrook',1,5,0,0,1,18,0,8,0,4,1370000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,89.0,100.0,94,91,61,40,40,87,32,90,70,49,14,0,48,9,29,51,51,30,30,50,50,51,51,10,10,37,37,29,29,72,72,45,45,36,36,67,67,55,55,31,31,46,46,59,59,47,47,4.2,1.1,1.0,0.4,0.0,0.9,0.35,0.669,0.299);
INSERT INTO [Players_Pre] VALUES (136,'Ralph','Wickwell',11,3,34,79,223,'6-7','Daldale College',1,20,0,0,0,0,0,12,0,7,7930000,8320000,8720000,9110000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,97.0,100.0,74,76,75,91,74,83,91,15,78,85,11,8,43,17,21,75,75,43,43,64,64,66,66,14,14,52,52,30,30,89,89,52,52,40,40,79,79,65,65,50,50,54,54,76,76,54,54,20.9,5.0,3.8,1.1,0.7,2.9,0.461,0.771,0.314);
INSERT INTO [Players_Pre] VALUES (137,'Perry','Morton',11,3,22,81,203,'6-9','Havshire University',1,24,0,0,2,2,0,0,0,3,3860000,4050000,4240000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,65.0,100.0,45,73,48,75,55,86,60,23,32,68,11,8,41,20,20,67,78,43,53,59,69,56,65,13,13,48,56,32,40,85,85,50,60,37,46,72,83,53,64,48,56,53,64,61,69,53,61,8.4,3.2,2.8,0.6,0.5,1.7,0.412,0.734,0.314);
INSERT INTO [Players_Pre] VALUES (138,'Kendall','Elmstead',11,3,29,80,221,'6-8','Southern Melwyn',1,35,0,0,2,29,0,8,0,4,1670000,1750000,1830000,1920000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,67.0,100.0,93,68,92,49,79,39,80,56,26,94,13,6,43,21,17,46,46,34,34,49,49,47,47,11,11,44,44,27,27,74,74,49,49,37,37,61,61,50,50,39,39,40,40,56,56,37,37,5.0,1.1,1.0,0.3,0.2,0.9,0.396,0.587,0.273);
INSERT INTO [Players_Pre] VALUES (139,'Carlos','Vickers',11,4,24,81,232,'6-9','Central Normont',1,30,0,0,1,5,0,2,0,4,10440000,10960000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,61.0,100.0,49,69,79,68,56,18,63,36,54,88,6,16,36,37,5,75,80,60,66,63,69,62,69,17,17,70,77,18,24,86,86,56,64,38,45,69,75,50,56,71,76,49,56,69,75,48,56,18.6,9.2,3.0,0.9,1.5,2.5,0.532,0.668,0.151);
INSERT INTO [Players_Pre] VALUES (140,'Ryan','Nashwell',11,4,24,81,238,'6-9','Cresshire College',1,27,0,0,1,25,0,1,0,3,2900000,3040000,3190000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,69.0,100.0,77,65,89,15,29,20,64,33,82,82,3,16,33,43,5,55,62,54,60,47,54,54,61,13,13,59,67,14,19,82,82,51,58,35,43,66,72,43,48,51,59,39,44,49,54,41,47,6.7,4.5,1.2,0.4,0.8,1.1,0.506,0.679,0.126);
INSERT INTO [Players_Pre] VALUES (141,'Ivan','Ashby',11,4,34,80,254,'6-8','Oakfield State',1,33,0,0,1,19,0,13,0,4,1790000,1870000,1960000,2050000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,72.0,100.0,98,82,84,17,64,24,92,20,84,78,8,13,35,41,3,41,41,46,46,47,47,49,49,6,6,54,54,5,5,77,77,49,49,30,30,58,58,35,35,54,54,34,34,50,50,34,34,3.2,1.8,0.2,0.1,0.4,0.6,0.456,0.598,0.032);
INSERT INTO [Players_Pre] VALUES (142,'Travis','Craneworth',11,5,27,83,253,'6-11','Central Ardmont',1,50,0,0,0,0,0,6,0,7,7480000,7850000,8220000,8600000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,73.0,100.0,87,67,55,62,80,24,40,64,19,31,7,20,16,55,2,68,70,67,69,64,66,60,62,17,17,79,81,12,13,86,86,58,59,32,33,60,61,42,44,68,70,42,44,63,65,37,38,14.6,10.4,1.9,0.4,1.9,1.9,0.588,0.57,0.104);
INSERT INTO [Players_Pre] VALUES (143,'Roger','Larkstead',11,5,27,81,281,'6-9','Eastern Verbrook',1,39,0,0,1,17,0,5,0,3,4040000,4240000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,65.0,100.0,56,94,68,49,28,25,74,78,87,45,6,20,23,51,0,64,66,62,63,61,63,55,57,11,11,73,75,6,7,77,77,55,56,29,30,52,54,38,40,62,64,39,41,53,55,34,36,8.1,5.7,1.0,0.2,1.0,1.2,0.529,0.523,0.0);
INSERT INTO [Players_Pre] VALUES (144,'Nicardo','Caldarro',12,1,31,71,156,'5-11','Argentina',2,22,0,0,1,13,0,9,3,7,6190000,6490000,6800000,7110000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,0,0,0,0,100.0,100.0,69,94,84,59,30,48,24,65,85,17,10,0,46,20,24,75,75,34,34,81,81,77,77,21,21,48,48,38,38,91,91,55,55,44,44,86,86,87,87,38,38,82,82,77,77,74,74,20.8,4.2,8.7,1.6,0.4,4.1,0.469,0.853,0.37);
INSERT INTO [Players_Pre] VALUES (145,'Douglas','Carrwell',12,1,21,72,175,'6-0','Quardale College',1,1,0,0,1,11,0,0,0,2,3420000,3590000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,95.0,100.0,50,66,80,24,55,76,25,61,88,39,9,0,52,15,24,60,67,34,43,70,78,58,68,14,14,41,53,36,44,81,81,50,61,40,49,77,85,81,93,36,48,77,86,67,76,65,76,10.9,1.5,4.8,0.9,0.2,2.4,0.415,0.749,0.347);
INSERT INTO [Players_Pre] VALUES (146,'Leonard','Pennfield',12,2,24,75,214,'6-3','Western Faldale',1,13,0,0,1,19,0,1,0,1,7380000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,87.0,100.0,54,92,77,69,75,12,51,66,78,37,10,3,46,13,28,86,92,41,46,84,92,71,77,20,20,50,56,41,48,92,92,54,60,47,53,83,91,81,87,45,51,68,76,82,89,73,80,22.4,4.1,6.1,1.8,0.7,3.6,0.48,0.809,0.4);
INSERT INTO [Players_Pre] VALUES (147,'Grant','Prytstead',12,2,29,74,187,'6-2','Dormont State',1,23,0,0,1,6,0,6,0,2,3140000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,67.0,100.0,63,70,77,23,26,37,47,72,45,67,12,0,55,7,26,71,71,38,38,60,60,64,64,18,18,48,48,39,39,87,87,53,53,45,45,76,76,62,62,39,39,58,58,66,66,62,62,9.7,2.3,3.0,1.0,0.3,1.8,0.449,0.741,0.417);
INSERT INTO [Players_Pre] VALUES (148,'Norman','Vandson',12,2,30,75,197,'6-3','Eastern Belford',1,12,0,0,1,28,0,9,0,7,1650000,1730000,1810000,1890000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,76.0,100.0,61,92,41,25,39,22,79,63,79,62,10,4,45,13,28,65,65,34,34,56,56,64,64,13,13,40,40,35,35,85,85,51,51,41,41,76,76,65,65,38,38,55,55,59,59,51,51,5.3,1.3,1.7,0.5,0.1,1.1,0.428,0.751,0.344);
INSERT INTO [Players_Pre] VALUES (149,'Blake','Trebham',12,3,29,77,210,'6-5','Wilridge State',1,17,0,0,2,17,0,7,0,5,6370000,6680000,7000000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,73.0,100.0,90,68,83,54,23,95,81,17,90,36,12,6,46,19,17,88,88,51,51,79,79,69,69,23,23,58,58,36,36,93,93,56,56,46,46,83,83,74,74,55,55,63,63,78,78,62,62,21.9,6.3,5.3,1.3,1.2,3.4,0.497,0.814,0.371);
INSERT INTO [Players_Pre] VALUES (150,'Demetrius','Lowrner',12,3,23,81,222,'6-9','Dormont State',1,14,0,0,2,2,0,0,0,3,5800000,6090000,6380000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,0,96.0,100.0,87,98,63,39,65,77,25,59,75,20,9,10,39,20,22,71,80,46,53,65,74,65,71,15,15,60,68,36,42,87,87,56,66,42,50,77,86,66,74,51,59,52,60,75,84,52,61,12.8,3.8,2.3,0.6,0.7,1.9,0.482,0.8,0.333);
INSERT INTO [Players_Pre] VALUES (151,'Chad','Grovford',12,3,23,80,206,'6-8','Central Fenbrook',1,16,0,0,1,19,0,0,0,3,1170000,1220000,1280000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,94.0,100.0,84,73,86,5,24,86,69,64,44,90,10,10,42,20,18,60,69,39,45,58,67,52,62,12,12,50,58,29,35,79,79,48,55,38,47,71,80,57,63,39,47,42,49,53,61,42,51,3.1,1.2,1.0,0.3,0.2,0.8,0.424,0.724,0.267);
INSERT INTO [Players_Pre] VALUES (152,'Oscar','Quillcott',12,4,25,80,246,'6-8','Salmore University',1,25,0,0,2,6,0,4,0,7,7080000,7430000,7780000,8140000,8490000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,1,0,89.0,100.0,85,87,81,72,37,77,48,93,19,51,5,13,33,40,9,86,90,68,74,84,90,76,81,19,19,81,85,25,29,89,89,60,64,42,47,73,77,54,60,71,76,56,61,72,78,50,54,19.2,11.5,4.2,0.9,2.0,2.9,0.533,0.746,0.277);
INSERT INTO [Players_Pre] VALUES (153,'Colin','Quillham',12,4,27,80,251,'6-8','Southern Torridge',1,30,0,0,0,0,0,6,0,5,5420000,5690000,5960000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,1,0,76.0,100.0,74,80,56,85,6,76,51,95,14,81,3,15,32,42,8,80,81,65,67,74,76,64,66,18,18,72,74,21,22,87,87,58,60,39,41,70,71,49,50,73,75,48,50,64,66,45,47,9.0,5.9,2.1,0.6,1.2,1.5,0.532,0.696,0.239);
INSERT INTO [Players_Pre] VALUES (154,'Caleb','Craneland',12,4,30,82,252,'6-10','Tamstone College',1,39,0,0,0,0,0,9,0,5,1320000,1380000,1450000,1510000,1580000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,75.0,100.0,82,85,78,54,60,48,58,51,24,30,3,11,36,43,7,61,61,57,57,49,49,59,59,13,13,55,55,14,14,77,77,52,52,35,35,67,67,38,38,58,58,36,36,50,50,42,42,4.1,1.9,0.6,0.3,0.5,0.8,0.467,0.649,0.156);
INSERT INTO [Players_Pre] VALUES (155,'Donovan','Ramswood',12,5,26,81,245,'6-9','Western Normore',1,35,0,0,1,25,0,5,0,2,8330000,8740000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,100.0,100.0,99,88,93,17,26,22,36,79,88,63,2,24,23,51,0,90,94,90,93,90,93,75,79,22,22,90,93,19,23,92,92,64,68,40,44,74,77,47,50,82,85,48,51,72,75,48,51,18.6,13.5,2.9,0.9,3.1,2.5,0.637,0.763,0.0);
INSERT INTO [Players_Pre] VALUES (156,'Vernon','Grovers',12,5,30,81,283,'6-9','Western Roshaven',1,51,0,0,1,1,0,9,0,5,3870000,4060000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,60.0,100.0,52,84,77,40,10,15,36,70,84,79,1,22,20,57,0,60,60,72,72,70,70,61,61,13,13,80,80,11,11,85,85,56,56,33,33,59,59,40,40,65,65,41,41,59,59,37,37,9.3,6.7,1.5,0.2,1.5,1.4,0.591,0.573,0.0);
INSERT INTO [Players_Pre] VALUES (157,'Mitchell','Eldhart',13,1,25,73,164,'6-1','Northern Dorshire',1,11,0,0,1,11,0,2,0,2,5650000,5930000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,72.0,100.0,65,78,66,53,74,10,26,90,20,51,14,0,47,15,24,82,88,35,41,78,82,74,79,21,21,44,48,39,43,90,90,53,58,43,47,86,91,83,89,39,43,78,82,75,79,67,71,20.8,3.1,7.6,1.5,0.4,3.9,0.426,0.89,0.405);
INSERT INTO [Players_Pre] VALUES (158,'Terrence','Pennman',13,1,32,77,167,'6-5','Fenmore University',1,19,0,0,2,16,0,10,0,4,2620000,2750000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,90.0,100.0,78,75,71,76,68,11,34,70,14,36,13,0,51,15,21,66,66,32,32,65,65,55,55,15,15,37,37,30,30,80,80,46,46,38,38,78,78,74,74,36,36,65,65,67,67,59,59,11.2,1.4,4.0,0.8,0.3,2.2,0.374,0.774,0.327);
INSERT INTO [Players_Pre] VALUES (159,'Gianele','Santari',13,2,22,75,218,'6-3','Italy',11,9,0,0,1,10,0,1,2,5,5360000,5620000,5890000,6160000,6430000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,77.0,100.0,45,91,41,22,51,33,24,87,66,93,14,6,40,12,28,75,85,40,48,74,86,72,83,19,19,47,55,38,46,87,87,55,66,44,55,84,94,69,77,41,51,70,82,75,82,69,81,21.1,3.6,6.6,1.6,0.6,3.6,0.47,0.864,0.406);
INSERT INTO [Players_Pre] VALUES (160,'Scott','Jastwick',13,2,21,78,188,'6-6','Tamleigh Tech',1,10,0,0,1,19,0,0,0,3,3610000,3790000,3970000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,66.0,100.0,58,96,77,85,80,72,75,39,53,78,9,5,46,13,27,68,78,37,49,68,77,65,75,14,14,45,55,34,43,86,86,50,60,40,49,75,86,70,79,39,49,59,71,70,82,53,63,12.2,2.1,3.2,0.5,0.3,2.1,0.431,0.768,0.324);
INSERT INTO [Players_Pre] VALUES (161,'Branas','Jelinic',13,2,29,80,200,'6-8','Serbia',15,2,0,0,2,24,0,8,1,5,1140000,1190000,1250000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,71.0,100.0,50,90,41,78,44,22,36,75,7,65,11,4,49,7,29,40,40,31,31,46,46,46,46,10,10,35,35,29,29,77,77,46,46,39,39,69,69,56,56,35,35,42,42,51,51,40,40,2.9,0.7,0.8,0.1,0.2,0.7,0.384,0.662,0.27);
INSERT INTO [Players_Pre] VALUES (162,'Coran','Hargford',13,3,27,82,201,'6-10','Australia',3,21,0,0,2,20,0,6,3,4,5420000,5690000,5960000,6230000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,69.0,100.0,49,93,93,19,40,80,39,54,54,35,8,10,39,23,20,79,80,49,51,77,79,73,74,17,17,58,59,34,35,88,88,55,56,41,42,75,77,62,64,51,53,61,62,74,76,61,63,19.0,6.6,5.3,1.3,1.0,3.1,0.494,0.746,0.33);
INSERT INTO [Players_Pre] VALUES (163,'Maurice','Craneer',13,3,25,79,221,'6-7','Oakbrook Tech',1,16,0,0,2,15,0,3,0,4,2410000,2530000,2650000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,1,1,0,0,89.0,100.0,47,95,54,53,89,64,60,41,67,34,8,11,41,22,18,59,65,40,45,58,64,56,62,11,11,54,60,28,32,78,78,53,59,37,43,68,74,55,59,42,47,53,58,59,63,49,55,8.8,3.0,2.8,0.6,0.5,1.7,0.439,0.703,0.294);
INSERT INTO [Players_Pre] VALUES (164,'Jesse','Caldner',13,3,21,82,208,'6-10','Calcliff Tech',1,24,0,0,1,17,0,0,0,4,780000,810000,850000,890000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,81.0,100.0,46,97,54,49,68,47,83,93,51,58,7,7,47,22,17,49,56,33,41,55,66,46,57,10,10,44,54,23,32,77,77,49,59,35,46,68,77,52,62,39,46,41,48,49,58,44,52,4.4,1.7,0.6,0.2,0.1,0.8,0.382,0.67,0.205);
INSERT INTO [Players_Pre] VALUES (165,'Olunna','Olayemi',13,4,31,81,240,'6-9','Nigeria',13,55,0,0,1,10,0,9,2,4,7890000,8280000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,93.0,100.0,84,71,59,27,87,43,31,62,26,82,7,12,37,41,3,71,71,69,69,74,74,73,73,19,19,76,76,29,29,90,90,59,59,40,40,77,77,51,51,72,72,54,54,70,70,52,52,18.2,10.2,4.2,0.9,2.1,2.8,0.557,0.761,0.274);
INSERT INTO [Players_Pre] VALUES (166,'Edward','Ramsworth',13,4,28,81,244,'6-9','Central Torridge',1,28,0,0,1,23,0,7,0,6,4050000,4250000,4450000,4650000,4860000,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,73.0,100.0,65,78,93,11,94,77,51,67,76,83,8,12,37,40,3,68,68,67,67,61,61,68,68,13,13,67,67,18,18,81,81,53,53,38,38,70,70,46,46,61,61,46,46,61,61,42,42,8.7,5.3,1.9,0.3,1.2,1.5,0.49,0.675,0.179);
INSERT INTO [Players_Pre] VALUES (167,'Corey','Fitchby',13,4,24,80,246,'6-8','Eastern Lorview',1,33,0,0,1,23,0,1,0,5,1970000,2060000,2160000,2260000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,98.0,100.0,90,70,61,6,40,63,48,66,20,81,8,13,30,43,6,58,65,52,58,56,64,54,61,14,14,60,65,14,19,78,78,50,56,36,42,61,68,40,45,53,59,44,50,58,64,41,47,4.3,2.5,1.0,0.4,0.5,0.9,0.45,0.619,0.167);
INSERT INTO [Players_Pre] VALUES (168,'Andrew','Carrmore',13,5,22,85,247,'7-1','Northern Valwood',1,37,0,0,1,5,0,0,0,4,6390000,6700000,7020000,7340000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,81.0,100.0,71,86,85,44,44,28,91,81,40,33,5,21,23,51,0,73,83,83,92,72,80,70,80,20,20,86,97,12,21,91,91,58,70,36,47,68,78,44,52,79,89,44,53,63,72,40,50,16.1,12.0,2.6,0.5,2.8,2.2,0.598,0.67,0.0);
INSERT INTO [Players_Pre] VALUES (169,'Alvin','Vander',13,5,24,81,278,'6-9','Marford Tech',1,47,0,0,1,2,0,2,0,7,4670000,4900000,5130000,5370000,5600000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,86.0,100.0,98,88,95,73,68,29,91,66,33,68,1,21,21,57,0,65,71,67,74,60,67,64,70,13,13,73,80,9,15,84,84,57,63,33,40,64,69,41,46,68,74,43,49,61,69,39,47,8.6,6.7,1.8,0.4,1.2,1.4,0.557,0.621,0.0);
INSERT INTO [Players_Pre] VALUES (170,'Cedric','Pennham',14,1,27,75,161,'6-3','Ravview Tech',1,24,0,0,1,13,0,4,0,3,7060000,7410000,7760000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,99.0,100.0,68,98,52,26,11,70,91,39,81,22,13,0,49,18,20,79,80,35,36,76,77,71,72,24,24,50,51,39,40,95,95,55,57,47,49,89,91,86,88,39,41,85,87,80,81,78,79,22.1,4.5,8.7,1.8,0.3,4.2,0.462,0.869,0.375);
INSERT INTO [Players_Pre] VALUES (171,'Lonnie','Kirbton',14,1,29,73,172,'6-1','Verhurst University',1,23,0,0,2,25,0,6,0,6,2780000,2910000,3050000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,97.0,100.0,54,98,91,87,91,76,38,64,39,56,14,0,43,17,26,71,71,33,33,69,69,60,60,16,16,39,39,36,36,84,84,50,50,41,41,81,81,82,82,37,37,70,70,64,64,59,59,9.7,1.9,4.2,0.9,0.2,2.1,0.438,0.782,0.355);
INSERT INTO [Players_Pre] VALUES (172,'Ivan','Saxick',14,2,34,75,192,'6-3','Lanhaven College',1,10,0,0,1,29,0,13,0,3,5210000,5470000,5730000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,69.0,100.0,94,72,48,74,89,39,63,52,88,29,15,5,39,10,31,74,74,38,38,72,72,74,74,21,21,48,48,38,38,89,89,54,54,45,45,80,80,73,73,44,44,61,61,78,78,65,65,21.7,4.3,4.9,1.5,0.4,3.3,0.476,0.782,0.351);
INSERT INTO [Players_Pre] VALUES (173,'Austin','Radby',14,2,26,79,220,'6-7','Eastern Holleigh',1,20,0,0,1,8,0,4,0,3,2030000,2130000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,72.0,100.0,82,95,48,19,14,61,56,10,30,72,12,7,42,12,27,60,64,35,38,57,61,58,61,13,13,45,48,36,40,80,80,51,53,39,42,74,77,64,66,38,41,59,63,61,64,51,55,9.0,1.9,3.2,0.5,0.3,1.8,0.45,0.717,0.366);
INSERT INTO [Players_Pre] VALUES (174,'Lewis','Ortfield',14,2,33,76,192,'6-4','Lorview Tech',1,8,0,0,2,17,0,12,0,6,1260000,1320000,1380000,1440000,1510000,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,98.0,100.0,86,76,52,64,51,78,82,64,18,35,10,5,47,13,25,43,43,33,33,55,55,49,49,8,8,36,36,30,30,76,76,47,47,37,37,67,67,55,55,34,34,42,42,51,51,49,49,3.1,0.8,0.8,0.4,0.2,0.7,0.403,0.69,0.307);
INSERT INTO [Players_Pre] VALUES (175,'Eddie','Morner',14,3,28,80,199,'6-8','Northern Fencliff',1,25,0,0,0,0,0,6,0,3,6790000,7120000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,87.0,100.0,91,68,88,71,92,11,24,45,66,57,12,5,48,17,18,75,75,47,47,74,74,75,75,19,19,58,58,38,38,88,88,57,57,44,44,78,78,65,65,55,55,64,64,84,84,59,59,23.8,6.3,5.4,1.2,1.0,3.6,0.48,0.782,0.373);
INSERT INTO [Players_Pre] VALUES (176,'Robert','Wicker',14,3,34,78,233,'6-6','Southern Ravview',1,30,0,0,2,29,0,13,0,4,3850000,4040000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,87.0,100.0,49,96,49,76,13,82,24,76,33,65,7,5,50,21,17,65,65,48,48,63,63,63,63,17,17,58,58,31,31,85,85,54,54,43,43,73,73,63,63,50,50,55,55,71,71,52,52,12.4,3.7,2.7,0.8,0.7,2.0,0.468,0.725,0.322);
INSERT INTO [Players_Pre] VALUES (177,'Oscar','Bramick',14,3,21,81,204,'6-9','Glenford University',1,42,0,0,2,17,0,0,0,3,1210000,1270000,1330000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,91.0,100.0,86,70,67,7,51,81,24,69,58,79,8,8,44,23,17,49,59,40,52,55,65,58,69,10,10,43,52,29,40,77,77,47,55,35,45,63,75,51,59,39,46,42,51,58,65,42,50,4.1,1.8,0.9,0.2,0.3,0.9,0.414,0.628,0.298);
INSERT INTO [Players_Pre] VALUES (178,'Felael','Ibararro',14,4,24,80,248,'6-8','Puerto Rico',23,51,0,0,1,12,0,1,1,3,7080000,7430000,7780000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,98.0,100.0,76,95,94,80,12,71,64,24,83,41,9,13,29,43,6,77,83,67,74,78,85,76,84,19,19,74,81,29,34,88,88,58,66,42,47,78,86,55,61,79,85,52,58,74,81,47,52,20.7,10.1,4.1,0.8,1.9,3.0,0.559,0.758,0.284);
INSERT INTO [Players_Pre] VALUES (179,'Serge','Velarro',14,4,28,81,239,'6-9','Argentina',2,36,0,0,2,24,0,6,2,6,4240000,4450000,4660000,4870000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,79.0,100.0,88,74,50,18,53,65,52,50,63,77,3,12,41,40,4,63,63,64,64,63,63,70,70,15,15,74,74,18,18,85,85,54,54,36,36,72,72,45,45,63,63,45,45,67,67,48,48,11.6,6.4,1.8,0.6,1.1,1.7,0.499,0.693,0.195);
INSERT INTO [Players_Pre] VALUES (180,'Mason','Kirbton',14,4,21,80,226,'6-8','Central Kethurst',1,43,0,0,1,7,0,0,0,4,1360000,1420000,1490000,1560000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,72.0,100.0,67,84,40,43,38,44,34,28,9,66,9,12,36,37,6,55,65,54,65,46,55,58,66,10,10,54,62,14,26,81,81,51,59,35,44,60,71,36,43,59,69,38,46,57,67,35,45,3.6,2.5,0.8,0.1,0.4,0.8,0.457,0.575,0.132);
INSERT INTO [Players_Pre] VALUES (181,'Bennett','Newbman',14,5,34,84,258,'7-0','Southern Tamcliff',1,46,0,0,1,15,0,12,0,4,8050000,8450000,8850000,9250000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,82.0,100.0,59,96,84,20,10,64,73,23,18,82,2,20,24,54,0,82,82,81,81,81,81,76,76,18,18,85,85,14,14,92,92,61,61,36,36,67,67,46,46,77,77,50,50,74,74,43,43,20.6,12.4,3.2,0.7,2.7,2.7,0.627,0.67,0.0);
INSERT INTO [Players_Pre] VALUES (182,'Nelson','Blayby',14,5,22,85,262,'7-1','Southern Dorridge',1,47,0,0,1,7,0,1,0,3,5340000,5600000,5870000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,99.0,100.0,45,70,47,15,34,54,68,66,47,15,2,25,21,52,0,71,82,75,83,70,79,67,75,18,18,81,88,13,24,83,83,58,69,31,41,58,70,43,50,78,87,42,52,64,73,42,52,10.1,7.3,1.2,0.5,1.5,1.4,0.593,0.6,0.0);
INSERT INTO [Players_Pre] VALUES (183,'Dante','Elmstead',15,1,27,74,175,'6-2','Daldale College',1,7,0,0,1,25,0,6,0,6,6010000,6310000,6610000,6910000,7210000,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,85.0,100.0,67,97,78,60,67,73,67,39,13,64,9,0,44,21,26,79,81,35,37,80,82,67,69,18,18,43,44,35,37,88,88,52,53,42,44,82,83,80,82,37,39,76,78,73,74,74,75,18.5,3.2,7.5,1.6,0.4,3.7,0.432,0.843,0.331);
INSERT INTO [Players_Pre] VALUES (184,'Darius','Nashhart',15,1,24,71,175,'5-11','Central Cresstone',1,9,0,0,1,22,0,1,0,5,3910000,4100000,4300000,4490000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,0,0,0,0,67.0,100.0,47,99,60,31,70,74,45,44,62,15,14,0,43,17,26,61,66,33,40,61,67,62,67,13,13,37,43,30,36,82,82,48,54,38,45,79,84,73,80,36,42,73,81,68,75,59,65,11.1,1.7,4.2,0.9,0.2,2.2,0.387,0.786,0.324);
INSERT INTO [Players_Pre] VALUES (185,'Chad','Iverridge',15,2,21,79,217,'6-7','Southern Melwyn',1,12,0,0,1,2,0,0,0,4,6300000,6610000,6930000,7240000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,84.0,100.0,93,95,73,33,63,74,47,91,80,38,13,4,46,12,25,68,78,36,47,75,84,70,77,17,17,50,58,37,48,91,91,51,61,45,56,82,92,74,83,44,56,59,68,81,93,58,69,22.5,4.2,4.9,1.1,0.4,3.3,0.448,0.817,0.34);
INSERT INTO [Players_Pre] VALUES (186,'Kelvin','Morland',15,2,24,74,190,'6-2','Eastern Norwood',1,13,0,0,1,9,0,1,0,2,2450000,2570000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,100.0,100.0,87,94,93,30,30,77,62,33,87,89,14,0,53,7,26,50,57,33,40,51,58,62,69,10,10,40,47,35,40,84,84,50,57,41,48,71,77,61,67,35,41,55,61,66,73,47,53,10.7,1.6,2.5,0.4,0.3,1.8,0.421,0.69,0.349);
INSERT INTO [Players_Pre] VALUES (187,'Byron','Saxton',15,2,34,77,206,'6-5','Central Dorbrook',1,24,0,0,1,20,0,12,0,5,1260000,1320000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,83.0,100.0,89,85,79,49,82,35,86,25,62,81,13,2,48,10,27,48,48,33,33,48,48,46,46,9,9,40,40,29,29,76,76,44,44,35,35,66,66,48,48,33,33,38,38,48,48,43,43,2.6,0.7,0.5,0.2,0.1,0.6,0.363,0.648,0.278);
INSERT INTO [Players_Pre] VALUES (188,'Donald','Ashford',15,3,23,77,197,'6-5','Northern Calstone',1,18,0,0,1,5,0,1,0,2,6420000,6740000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,65.0,100.0,46,80,92,34,26,87,67,86,44,94,10,6,41,23,20,77,84,45,52,72,82,70,77,18,18,59,68,36,46,91,91,54,61,41,49,80,86,69,75,53,63,57,67,71,80,58,65,19.2,6.2,4.8,1.3,0.9,3.0,0.478,0.783,0.346);
INSERT INTO [Players_Pre] VALUES (189,'Kevin','Dunlow',15,3,30,81,200,'6-9','Ashmont State',1,36,0,0,1,21,0,7,0,5,3150000,3300000,3460000,3620000,3780000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,84.0,100.0,86,95,62,6,54,95,77,95,35,29,11,8,42,20,19,66,66,45,45,65,65,57,57,16,16,54,54,31,31,81,81,53,53,40,40,72,72,58,58,43,43,45,45,65,65,48,48,10.1,3.3,1.7,0.5,0.5,1.5,0.434,0.734,0.336);
INSERT INTO [Players_Pre] VALUES (190,'Jacob','Dunham',15,3,25,80,235,'6-8','Southern Wildale',1,25,0,0,1,6,0,2,0,3,1600000,1680000,1760000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,90.0,100.0,60,87,46,27,92,80,21,20,90,25,12,11,37,22,18,55,61,40,45,58,63,56,60,9,9,47,53,27,31,76,76,50,55,35,40,67,71,45,50,41,47,47,51,58,62,41,45,4.3,1.7,0.9,0.4,0.2,0.9,0.436,0.658,0.278);
INSERT INTO [Players_Pre] VALUES (191,'Louis','Thornmore',15,4,22,81,227,'6-9','Eastern Brywood',1,52,0,0,0,0,0,1,0,5,8880000,9320000,9760000,10210000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,88.0,100.0,58,79,84,54,81,38,53,93,57,22,8,17,28,38,9,77,87,74,83,74,85,74,83,18,18,77,85,23,31,88,88,59,68,41,49,73,81,50,58,74,82,53,62,72,83,52,62,19.9,11.1,3.9,0.8,2.4,2.9,0.539,0.724,0.223);
INSERT INTO [Players_Pre] VALUES (192,'Daniel','Ulmridge',15,4,22,83,240,'6-11','Normore State',1,20,0,0,2,13,0,0,0,3,2840000,2980000,3120000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,66.0,100.0,93,79,41,69,74,55,83,57,45,33,3,15,36,39,7,57,68,56,66,61,72,61,68,15,15,65,75,21,32,81,81,54,63,35,43,66,78,46,54,56,65,41,49,52,62,45,57,6.5,4.8,1.5,0.4,1.0,1.2,0.501,0.645,0.202);
INSERT INTO [Players_Pre] VALUES (193,'Grant','Trebner',15,4,31,80,231,'6-8','Southern Quarshire',1,55,0,0,2,5,0,9,0,5,1410000,1480000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,0,61.0,100.0,69,80,79,40,20,14,67,30,84,72,7,12,35,42,4,51,51,48,48,42,42,50,50,10,10,51,51,12,12,79,79,51,51,34,34,62,62,40,40,46,46,37,37,55,55,33,33,5.1,2.0,0.6,0.3,0.4,0.9,0.474,0.614,0.109);
INSERT INTO [Players_Pre] VALUES (194,'Seth','Oswton',15,5,27,82,256,'6-10','Eldermore Tech',1,50,0,0,1,10,0,5,0,2,7170000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,69.0,100.0,64,94,82,43,46,19,55,11,49,81,7,19,21,53,0,66,67,77,79,68,70,71,73,16,16,85,87,14,15,85,85,60,61,34,35,62,64,46,48,75,76,44,46,66,67,43,45,15.9,12.1,2.3,0.6,2.4,2.1,0.598,0.591,0.0);
INSERT INTO [Players_Pre] VALUES (195,'Miles','Wicking',15,5,32,86,266,'7-2','Melmore State',1,45,0,0,1,19,0,9,0,7,2940000,3080000,3230000,3380000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,100.0,100.0,68,78,69,64,67,90,22,52,10,17,4,24,12,55,5,55,55,71,71,58,58,55,55,15,15,67,67,7,7,80,80,55,55,32,32,62,62,38,38,68,68,38,38,53,53,38,38,8.0,5.5,1.4,0.4,1.3,1.3,0.539,0.611,0.046);
INSERT INTO [Players_Pre] VALUES (196,'Cody','Grovby',16,1,22,73,168,'6-1','Tamleigh Tech',1,20,0,0,2,24,0,0,0,3,6080000,6380000,6680000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,76,69,75,36,24,54,10,73,44,94,13,0,51,16,20,75,84,34,46,72,82,77,88,21,21,48,56,38,49,90,90,54,63,44,54,84,92,87,97,39,49,87,97,82,93,70,81,23.1,4.2,9.0,1.6,0.4,4.4,0.439,0.865,0.392);
INSERT INTO [Players_Pre] VALUES (197,'Logan','Hollisridge',16,1,21,76,169,'6-4','Western Tamford',1,25,0,0,1,17,0,0,0,2,1800000,1890000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,69,86,82,84,36,48,74,22,62,11,12,4,40,18,26,64,74,33,40,66,78,58,67,14,14,39,50,32,41,86,86,50,58,43,55,74,85,73,82,35,44,67,77,59,67,59,69,8.4,2.0,3.9,0.8,0.2,1.9,0.434,0.734,0.349);
INSERT INTO [Players_Pre] VALUES (198,'Max','Blayer',16,2,29,76,211,'6-4','Northern Fencliff',1,8,0,0,1,17,0,6,0,3,5010000,5260000,5510000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,83.0,100.0,55,70,55,8,33,66,54,38,66,34,11,5,47,8,29,76,76,37,37,82,82,76,76,20,20,51,51,38,38,91,91,53,53,46,46,85,85,73,73,41,41,63,63,82,82,64,64,23.8,4.3,5.8,1.3,0.4,3.7,0.457,0.848,0.359);
INSERT INTO [Players_Pre] VALUES (199,'Piociech','Kaminski',16,2,27,76,189,'6-4','Poland',25,19,0,0,1,16,0,6,4,4,2950000,3090000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,99.0,100.0,55,76,47,5,90,27,95,58,86,52,14,7,42,7,30,59,61,37,39,62,64,59,61,14,14,46,47,36,38,88,88,52,54,42,44,77,78,63,65,38,40,58,60,68,69,62,64,11.3,2.2,3.3,0.7,0.4,2.0,0.428,0.762,0.388);
INSERT INTO [Players_Pre] VALUES (200,'Keltunde','Obinze',16,2,29,79,190,'6-7','Nigeria',13,23,0,0,1,23,0,7,2,3,1380000,1440000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,80.0,100.0,61,89,48,49,21,16,37,22,28,32,11,5,45,12,27,51,51,33,33,44,44,51,51,8,8,38,38,33,33,81,81,48,48,39,39,70,70,55,55,34,34,46,46,62,62,51,51,4.4,1.0,1.4,0.3,0.1,1.0,0.398,0.714,0.317);
INSERT INTO [Players_Pre] VALUES (201,'Tyrone','Craneer',16,3,22,81,215,'6-9','Ketview University',1,32,0,0,1,24,0,0,0,2,6170000,6470000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,0,93.0,100.0,72,73,71,9,38,30,30,25,37,33,9,5,48,19,19,70,82,51,61,83,94,67,75,19,19,62,73,33,43,86,86,54,63,43,52,75,83,65,76,55,65,62,73,78,86,64,74,20.6,7.6,5.5,1.4,1.2,3.3,0.467,0.735,0.332);
INSERT INTO [Players_Pre] VALUES (202,'Anthony','Prytfield',16,3,28,79,206,'6-7','Western Yarwood',1,40,0,0,2,2,0,5,0,3,2800000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,65.0,100.0,94,78,45,43,28,21,38,21,14,63,12,11,39,20,18,65,65,45,45,66,66,60,60,16,16,56,56,29,29,87,87,53,53,41,41,71,71,58,58,51,51,48,48,66,66,50,50,10.9,3.6,1.9,0.5,0.5,1.6,0.455,0.724,0.295);
INSERT INTO [Players_Pre] VALUES (203,'Dovunas','Zalevicius',16,3,34,78,232,'6-6','Latvia',20,7,0,0,2,21,0,13,1,6,1730000,1810000,1900000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,75.0,100.0,53,65,66,25,44,75,73,62,11,24,13,8,37,23,19,60,60,40,40,61,61,57,57,15,15,48,48,27,27,77,77,49,49,39,39,66,66,55,55,43,43,51,51,61,61,52,52,4.6,1.4,1.2,0.3,0.2,1.0,0.434,0.661,0.242);
INSERT INTO [Players_Pre] VALUES (204,'Morgan','Cranewood',16,4,29,82,251,'6-10','Eastern Glenstone',1,53,0,0,0,0,0,6,0,4,7660000,8040000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,94.0,100.0,49,86,76,24,12,60,42,57,23,17,3,16,31,43,7,77,77,72,72,82,82,77,77,21,21,84,84,27,27,96,96,58,58,43,43,81,81,57,57,77,77,55,55,79,79,55,55,21.8,11.9,4.0,1.1,2.2,3.0,0.566,0.837,0.248);
INSERT INTO [Players_Pre] VALUES (205,'Vedko','Tesic',16,4,31,82,223,'6-10','Slovenia',16,34,0,0,1,24,0,8,4,7,5240000,5500000,5760000,6020000,6280000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,66.0,100.0,51,78,89,24,77,53,55,91,32,50,5,17,38,37,3,62,62,57,57,64,64,63,63,13,13,75,75,25,25,84,84,55,55,38,38,68,68,49,49,62,62,49,49,69,69,42,42,11.6,5.8,2.4,0.4,0.9,1.8,0.504,0.679,0.23);
INSERT INTO [Players_Pre] VALUES (206,'Mitchell','Oswwood',16,4,34,83,238,'6-11','Oakfield University',1,31,0,0,1,24,0,13,0,5,1800000,1890000,1980000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,82.0,100.0,63,72,75,79,31,35,25,37,63,35,3,15,36,40,6,62,62,54,54,62,62,58,58,13,13,59,59,18,18,80,80,52,52,34,34,63,63,38,38,52,52,37,37,59,59,41,41,3.9,2.1,0.8,0.2,0.4,0.8,0.458,0.61,0.166);
INSERT INTO [Players_Pre] VALUES (207,'Demetrius','Haler',16,5,22,81,263,'6-9','Calstone College',1,44,0,0,2,1,0,0,0,5,7660000,8040000,8420000,8800000,9190000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,60.0,100.0,71,80,48,37,32,86,22,88,12,14,2,22,16,57,3,83,94,84,95,81,92,73,84,20,20,93,99,18,27,90,90,62,72,39,47,71,79,49,59,88,98,49,57,75,84,44,52,20.8,14.6,3.2,0.5,2.9,2.8,0.621,0.691,0.159);
INSERT INTO [Players_Pre] VALUES (208,'Mason','Saxwick',16,5,23,81,261,'6-9','Western Selford',1,50,0,0,1,20,0,1,0,4,4160000,4360000,4570000,4780000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,68.0,100.0,55,70,74,89,92,56,70,19,69,51,7,24,13,56,0,62,69,67,76,65,73,69,76,19,19,82,91,13,21,88,88,56,62,32,38,61,68,40,48,74,83,41,48,59,67,43,52,8.9,7.7,1.3,0.5,1.2,1.3,0.604,0.625,0.0);
INSERT INTO [Players_Pre] VALUES (209,'Seth','Hollisman',17,1,29,73,170,'6-1','Tamford College',1,16,0,0,2,1,0,8,0,5,5280000,5540000,5800000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,72.0,100.0,89,88,75,36,33,70,64,66,80,94,13,0,46,17,24,85,85,36,36,79,79,80,80,23,23,50,50,41,41,92,92,56,56,47,47,90,90,90,90,40,40,84,84,76,76,80,80,20.0,4.0,8.9,1.9,0.4,4.1,0.488,0.888,0.403);
INSERT INTO [Players_Pre] VALUES (210,'Anthony','Nashwell',17,1,21,75,190,'6-3','Lorview Tech',1,12,0,0,0,0,0,0,0,4,4440000,4660000,4880000,5100000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,72.0,100.0,76,91,41,25,25,23,68,15,41,73,14,5,40,19,22,67,76,35,44,74,85,68,79,20,20,45,56,37,49,89,89,51,62,45,54,83,94,81,93,39,49,79,91,74,85,70,78,12.1,2.8,5.0,1.1,0.2,2.5,0.454,0.825,0.373);
INSERT INTO [Players_Pre] VALUES (211,'Mousadou','Foam',17,2,24,78,193,'6-6','Cameroon',22,9,0,0,1,7,0,2,4,5,6420000,6740000,7060000,7380000,7700000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,78.0,100.0,93,79,47,67,72,51,14,34,47,78,13,3,44,9,31,77,82,40,47,84,89,72,80,21,21,55,60,40,45,90,90,57,65,48,56,87,92,83,89,48,54,67,75,90,95,74,81,26.2,6.0,6.3,1.6,0.6,4.0,0.488,0.871,0.415);
INSERT INTO [Players_Pre] VALUES (212,'Owen','Nashfield',17,2,33,74,193,'6-2','Quardale College',1,18,0,0,1,7,0,11,0,6,3040000,3190000,3340000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,74.0,100.0,71,84,90,15,88,76,21,80,6,71,9,0,54,8,29,76,76,39,39,76,76,68,68,19,19,46,46,39,39,90,90,51,51,44,44,82,82,74,74,42,42,64,64,69,69,55,55,10.9,2.7,3.5,0.6,0.4,2.0,0.433,0.798,0.372);
INSERT INTO [Players_Pre] VALUES (213,'Jesse','Dorrers',17,2,31,76,197,'6-4','Eastern Lanford',1,15,0,0,1,4,0,8,0,3,1140000,1190000,1250000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,99.0,100.0,80,75,47,28,38,75,95,27,46,51,11,1,52,8,28,47,47,33,33,53,53,50,50,9,9,38,38,35,35,77,77,48,48,38,38,72,72,53,53,36,36,48,48,60,60,49,49,4.0,1.2,1.0,0.4,0.2,0.9,0.388,0.705,0.366);
INSERT INTO [Players_Pre] VALUES (214,'Ian','Tullford',17,3,22,77,234,'6-5','Western Lanford',1,38,0,0,1,14,0,0,0,2,6420000,6740000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,100.0,100.0,51,69,75,93,65,95,33,48,88,11,12,8,41,21,18,90,99,55,65,90,99,77,89,24,24,64,76,38,47,91,91,60,72,46,57,82,92,72,82,60,71,68,78,88,98,68,77,25.8,8.1,6.2,1.5,1.4,3.9,0.5,0.82,0.352);
INSERT INTO [Players_Pre] VALUES (215,'Iliavros','Zervadakis',17,3,32,78,212,'6-6','Greece',10,22,0,0,1,7,0,11,1,1,2350000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,70.0,100.0,56,80,51,9,66,44,37,88,49,10,11,11,39,20,19,66,66,41,41,59,59,65,65,13,13,52,52,30,30,86,86,51,51,39,39,70,70,62,62,45,45,54,54,64,64,54,54,9.2,3.7,2.6,0.7,0.5,1.7,0.455,0.711,0.307);
INSERT INTO [Players_Pre] VALUES (216,'Mason','Pellner',17,3,31,79,209,'6-7','Southern Selbrook',1,8,0,0,1,5,0,10,0,3,1260000,1320000,1380000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,77.0,100.0,55,77,65,64,82,28,54,21,87,42,10,6,39,23,22,55,55,37,37,55,55,55,55,8,8,44,44,29,29,80,80,48,48,36,36,67,67,49,49,42,42,46,46,57,57,43,43,3.6,1.4,1.0,0.3,0.3,0.8,0.404,0.657,0.318);
INSERT INTO [Players_Pre] VALUES (217,'Cody','Oswwood',17,4,23,83,234,'6-11','Weswyn Tech',1,55,0,0,1,3,0,2,0,5,6420000,6740000,7060000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,93.0,100.0,97,76,82,64,79,31,21,35,82,19,9,12,35,38,6,81,88,70,80,77,84,68,77,19,19,81,89,32,38,92,92,59,69,41,48,78,85,52,59,70,79,51,59,75,84,51,59,21.1,11.0,3.5,0.9,2.1,2.9,0.537,0.753,0.319);
INSERT INTO [Players_Pre] VALUES (218,'Cheimane','Diopeye',17,4,32,83,232,'6-11','Cameroon',22,30,0,0,1,23,0,10,2,5,3280000,3440000,3600000,3770000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,64.0,100.0,62,84,83,25,80,95,14,32,68,15,3,11,40,40,6,71,71,57,57,61,61,62,62,16,16,68,68,19,19,84,84,57,57,40,40,71,71,48,48,61,61,47,47,67,67,46,46,10.1,5.7,1.7,0.4,0.8,1.5,0.505,0.736,0.211);
INSERT INTO [Players_Pre] VALUES (219,'Greg','Lowrridge',17,4,23,83,228,'6-11','Western Roshaven',1,50,0,0,1,13,0,2,0,4,1030000,1080000,1130000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,66.0,100.0,96,70,50,31,27,50,49,81,37,91,7,14,38,38,3,60,70,45,51,49,59,50,56,12,12,59,67,15,23,77,77,52,58,32,40,62,69,36,43,57,64,40,48,55,65,39,46,3.6,2.4,0.9,0.2,0.3,0.8,0.467,0.646,0.12);
INSERT INTO [Players_Pre] VALUES (220,'Jacob','Halick',17,5,33,85,268,'7-1','Verwyn State',1,54,0,0,0,0,0,11,0,3,6360000,6670000,6990000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,86.0,100.0,62,69,66,90,26,69,23,24,20,31,2,19,27,51,1,86,86,83,83,74,74,79,79,18,18,89,89,15,15,93,93,62,62,36,36,68,68,48,48,85,85,51,51,69,69,44,44,17.9,13.1,3.5,0.6,2.7,2.6,0.616,0.704,0.13);
INSERT INTO [Players_Pre] VALUES (221,'Percy','Fairick',17,5,28,84,245,'7-0','Central Havmont',1,41,0,0,2,1,0,6,0,5,2880000,3020000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,80.0,100.0,92,96,69,56,9,76,56,80,47,92,7,24,15,54,0,68,68,68,68,74,74,62,62,16,16,76,76,9,9,82,82,57,57,33,33,58,58,41,41,68,68,41,41,60,60,40,40,9.1,7.0,1.5,0.4,1.3,1.4,0.582,0.568,0.0);
INSERT INTO [Players_Pre] VALUES (222,'Damon','Fairridge',18,1,28,73,176,'6-1','Northern Galmont',1,21,0,0,1,25,0,5,0,4,4960000,5200000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,85.0,100.0,79,99,55,70,77,11,59,54,61,75,15,0,45,17,23,83,83,36,36,77,77,74,74,21,21,47,47,38,38,88,88,53,53,46,46,84,84,83,83,38,38,86,86,78,78,76,76,20.9,4.0,9.3,1.9,0.4,4.3,0.47,0.852,0.382);
INSERT INTO [Players_Pre] VALUES (223,'Lance','Eldridge',18,1,27,75,176,'6-3','Southern Keshurst',1,24,0,0,2,11,0,6,0,4,3160000,3310000,3470000,3630000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,74.0,100.0,79,70,41,5,73,23,60,33,87,43,11,5,45,19,20,70,71,34,36,76,77,66,68,15,15,42,44,36,37,87,87,49,51,42,44,82,84,74,76,37,39,74,75,74,76,68,70,13.4,2.4,4.8,1.0,0.3,2.6,0.452,0.839,0.339);
INSERT INTO [Players_Pre] VALUES (224,'Perry','Martlow',18,2,28,80,219,'6-8','Eastern Belford',1,1,0,0,2,18,0,7,0,1,4840000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,87.0,100.0,58,66,76,62,50,41,67,87,26,71,14,1,47,7,31,85,85,39,39,83,83,69,69,20,20,53,53,41,41,92,92,56,56,46,46,81,81,74,74,45,45,72,72,79,79,64,64,22.4,4.9,6.7,1.3,0.5,3.8,0.481,0.801,0.403);
INSERT INTO [Players_Pre] VALUES (225,'Maurice','Brocklow',18,2,25,78,204,'6-6','Central Dorbrook',1,12,0,0,1,17,0,2,0,4,2690000,2820000,2950000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,91.0,100.0,58,83,95,71,41,79,93,22,33,14,13,3,46,7,31,70,75,35,40,72,76,66,70,16,16,46,50,35,40,83,83,51,57,42,47,78,82,70,76,40,45,56,62,76,82,53,57,13.3,2.0,2.7,0.6,0.3,2.0,0.435,0.799,0.352);
INSERT INTO [Players_Pre] VALUES (226,'Perry','Dorrwell',18,2,29,76,192,'6-4','Central Bramridge',1,5,0,0,1,13,0,8,0,6,1140000,1190000,1250000,1310000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,68.0,100.0,75,84,72,43,36,69,81,71,14,78,10,1,51,12,26,53,53,34,34,56,56,57,57,12,12,42,42,31,31,83,83,48,48,41,41,72,72,55,55,38,38,53,53,55,55,52,52,3.7,0.7,1.6,0.4,0.1,1.0,0.397,0.714,0.288);
INSERT INTO [Players_Pre] VALUES (227,'Elad','Levan',18,3,34,81,230,'6-9','Israel',19,28,0,0,1,22,0,12,3,6,8130000,8530000,8940000,9340000,9750000,0,0,0,0,0,0,0,0,0,1,0,0,0,1,0,1,1,0,84.0,100.0,54,65,92,15,94,92,16,19,9,41,7,6,43,23,21,85,85,55,55,90,90,80,80,21,21,60,60,40,40,91,91,58,58,44,44,85,85,68,68,55,55,65,65,88,88,64,64,26.8,6.5,5.6,1.5,1.4,3.8,0.487,0.842,0.425);
INSERT INTO [Players_Pre] VALUES (228,'Danio','Galletti',18,3,32,78,215,'6-6','Italy',11,33,0,0,1,9,0,10,2,6,3490000,3660000,3830000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,60.0,100.0,53,91,56,89,56,38,78,52,7,48,8,8,42,23,19,75,75,48,48,69,69,61,61,15,15,58,58,32,32,86,86,52,52,43,43,75,75,62,62,53,53,50,50,72,72,57,57,11.3,4.0,2.3,0.9,0.7,1.8,0.455,0.734,0.309);
INSERT INTO [Players_Pre] VALUES (229,'Brano','Tesic',18,3,34,82,200,'6-10','Slovenia',16,15,0,0,2,23,0,13,3,5,1260000,1320000,1380000,1440000,1510000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,87.0,100.0,64,71,66,36,31,59,77,89,53,92,11,7,47,18,17,57,57,36,36,55,55,54,54,11,11,42,42,28,28,76,76,48,48,37,37,62,62,45,45,37,37,43,43,56,56,47,47,4.9,1.5,1.0,0.3,0.2,0.9,0.42,0.597,0.269);
INSERT INTO [Players_Pre] VALUES (230,'Amiatan','Benn',18,4,22,81,245,'6-9','Israel',19,39,0,0,0,0,0,1,3,2,6220000,6530000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,0,93.0,100.0,54,66,85,27,79,65,86,85,19,49,3,11,41,40,5,88,96,76,85,86,95,76,87,23,23,80,89,27,34,91,91,60,69,42,51,77,89,57,69,75,83,56,65,76,86,54,66,19.8,11.1,4.4,1.1,2.4,3.0,0.533,0.766,0.267);
INSERT INTO [Players_Pre] VALUES (231,'Timimir','Gorin',18,4,30,83,224,'6-11','Ukraine',26,51,0,0,2,11,0,8,3,6,3990000,4180000,4380000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,100.0,100.0,66,99,57,56,77,63,74,94,13,75,5,17,33,37,8,71,71,60,60,73,73,73,73,20,20,70,70,23,23,87,87,58,58,40,40,69,69,52,52,66,66,48,48,72,72,48,48,11.5,5.4,1.8,0.5,1.1,1.7,0.52,0.685,0.218);
INSERT INTO [Players_Pre] VALUES (232,'Velo','Petinic',18,4,28,82,244,'6-10','Croatia',7,34,0,0,2,16,0,7,3,5,1330000,1390000,1460000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,100.0,100.0,48,98,55,70,67,31,76,49,83,11,3,16,34,43,4,59,59,49,49,52,52,57,57,11,11,60,60,17,17,79,79,54,54,35,35,63,63,43,43,54,54,42,42,51,51,42,42,3.8,2.8,0.9,0.2,0.4,0.8,0.486,0.642,0.153);
INSERT INTO [Players_Pre] VALUES (233,'Bennett','Hallow',18,5,30,82,271,'6-10','Harview Tech',1,41,0,0,2,13,0,9,0,4,4760000,4990000,5230000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,64.0,100.0,55,93,56,74,88,45,12,59,67,24,4,20,21,51,4,74,74,85,85,70,70,69,69,22,22,86,86,13,13,92,92,60,60,34,34,63,63,45,45,76,76,47,47,66,66,44,44,17.0,12.3,3.0,0.6,2.9,2.4,0.572,0.648,0.142);
INSERT INTO [Players_Pre] VALUES (234,'Paul','Pellland',18,5,27,83,274,'6-11','Harhaven State',1,50,0,0,2,1,0,4,0,4,2350000,2460000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,60.0,100.0,99,90,83,39,81,78,82,23,30,42,1,20,18,57,4,65,66,75,77,59,60,61,63,14,14,78,80,8,9,80,80,55,56,32,33,55,57,38,39,68,69,42,44,53,55,36,37,6.3,6.7,1.4,0.4,1.5,1.2,0.532,0.548,0.077);
INSERT INTO [Players_Pre] VALUES (235,'Clay','Morland',19,1,34,77,155,'6-5','Southern Wildale',1,8,0,0,1,4,0,13,0,4,4190000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,100.0,100.0,67,70,86,31,75,75,30,42,50,78,12,4,44,20,20,77,77,35,35,72,72,72,72,20,20,46,46,37,37,93,93,54,54,43,43,85,85,91,91,40,40,77,77,74,74,72,72,19.1,3.5,7.8,1.7,0.3,3.8,0.474,0.876,0.372);
INSERT INTO [Players_Pre] VALUES (236,'Thanonis','Karanidis',19,1,33,74,185,'6-2','Greece',10,16,0,0,0,0,0,10,1,5,3950000,4140000,4340000,4540000,4740000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,76.0,100.0,97,68,47,20,11,49,24,21,67,13,15,0,43,21,21,69,69,33,33,64,64,69,69,18,18,41,41,34,34,89,89,50,50,41,41,82,82,80,80,38,38,78,78,74,74,61,61,13.3,2.3,5.1,0.9,0.1,2.6,0.401,0.799,0.323);
INSERT INTO [Players_Pre] VALUES (237,'Samuel','Wickton',19,2,33,74,215,'6-2','Eastern Cresmont',1,14,0,0,1,26,0,12,0,6,5300000,5560000,5830000,6090000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,73.0,100.0,55,70,42,39,24,79,22,72,66,78,15,0,43,13,29,76,76,40,40,80,80,69,69,22,22,51,51,40,40,91,91,56,56,46,46,84,84,82,82,43,43,68,68,79,79,67,67,23.0,4.4,6.4,1.5,0.6,3.7,0.472,0.858,0.411);
INSERT INTO [Players_Pre] VALUES (238,'Scott','Elding',19,2,30,76,222,'6-4','Brymont College',1,9,0,0,0,0,0,7,0,3,3530000,3700000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,97.0,100.0,78,66,88,22,33,41,79,70,22,27,13,6,42,10,29,66,66,37,37,72,72,69,69,15,15,50,50,39,39,89,89,51,51,43,43,80,80,69,69,41,41,64,64,69,69,58,58,11.5,2.6,3.6,0.9,0.2,2.1,0.449,0.772,0.361);
INSERT INTO [Players_Pre] VALUES (239,'Leon','Bramstead',19,2,29,78,215,'6-6','Havridge State',1,0,0,0,2,21,0,7,0,2,1110000,1160000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,63.0,100.0,88,79,91,85,9,72,32,47,75,61,14,2,43,10,31,54,54,34,34,46,46,59,59,10,10,41,41,32,32,76,76,47,47,40,40,71,71,56,56,35,35,50,50,58,58,53,53,4.8,1.2,1.1,0.4,0.2,1.0,0.39,0.692,0.298);
INSERT INTO [Players_Pre] VALUES (240,'Mitchell','Ortfield',19,3,33,82,197,'6-10','Cresmont State',1,42,0,0,1,15,0,10,0,4,5600000,5880000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,0,0,72.0,100.0,80,79,87,76,44,85,27,87,34,45,11,11,35,23,20,83,83,50,50,79,79,68,68,18,18,61,61,35,35,89,89,56,56,43,43,83,83,62,62,53,53,58,58,80,80,60,60,22.9,6.9,4.5,1.3,1.1,3.3,0.493,0.805,0.37);
INSERT INTO [Players_Pre] VALUES (241,'Ian','Cranecott',19,3,21,77,232,'6-5','Central Fenbrook',1,15,0,0,1,12,0,0,0,4,3720000,3900000,4090000,4270000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,79.0,100.0,57,87,76,45,81,44,37,70,47,90,9,10,43,21,17,75,84,43,51,67,79,59,68,16,16,58,68,32,43,85,85,54,63,42,52,73,81,57,68,46,56,56,65,74,84,56,67,13.6,4.4,2.9,0.6,0.6,2.1,0.463,0.759,0.296);
INSERT INTO [Players_Pre] VALUES (242,'Natht','Brightley',19,3,34,79,227,'6-7','Canada',5,33,0,0,1,10,0,11,4,6,1260000,1320000,1380000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,67.0,100.0,85,89,66,59,11,20,41,74,62,33,9,5,45,22,19,54,54,35,35,52,52,54,54,10,10,50,50,28,28,79,79,50,50,35,35,66,66,54,54,40,40,43,43,57,57,43,43,5.3,1.2,0.8,0.3,0.1,0.9,0.416,0.673,0.263);
INSERT INTO [Players_Pre] VALUES (243,'Ross','Whitridge',19,4,30,80,248,'6-8','Northern Oakbrook',1,45,0,0,1,29,0,9,0,7,6470000,6790000,7110000,7440000,7760000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,1,0,65.0,100.0,95,87,55,63,8,32,22,77,69,63,9,13,33,38,7,75,75,71,71,73,73,66,66,18,18,74,74,28,28,91,91,57,57,39,39,73,73,53,53,69,69,51,51,76,76,47,47,20.5,9.5,3.5,0.9,2.1,2.8,0.51,0.723,0.275);
INSERT INTO [Players_Pre] VALUES (244,'Patrick','Radley',19,4,21,82,252,'6-10','Central Fenbrook',1,54,0,0,1,16,0,0,0,1,3900000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,81.0,100.0,63,69,57,62,94,25,42,85,20,58,4,11,42,37,6,74,84,66,74,66,75,62,72,15,15,72,81,19,29,86,86,57,65,38,49,73,81,50,59,69,77,46,55,60,68,47,57,9.7,6.1,1.6,0.4,1.3,1.5,0.512,0.702,0.166);
INSERT INTO [Players_Pre] VALUES (245,'Micah','Craneer',19,4,33,83,237,'6-11','Northern Dorshire',1,47,0,0,2,27,0,12,0,1,1640000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,84.0,100.0,76,96,48,60,34,24,45,33,29,14,9,14,32,42,3,54,54,51,51,53,53,59,59,11,11,68,68,15,15,80,80,55,55,34,34,63,63,39,39,54,54,43,43,52,52,41,41,4.7,2.8,0.9,0.3,0.4,0.9,0.481,0.647,0.145);
INSERT INTO [Players_Pre] VALUES (246,'Ronald','Ulmridge',19,5,22,83,278,'6-11','Central Fenbrook',1,55,0,0,0,0,0,1,0,2,6850000,7190000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,94.0,100.0,64,85,47,27,85,41,61,58,56,90,2,23,18,52,5,82,94,87,96,85,93,77,87,24,24,89,99,17,29,92,92,60,68,40,51,75,84,46,56,86,94,50,58,75,86,46,54,20.7,13.3,3.7,0.7,3.0,2.9,0.622,0.763,0.143);
INSERT INTO [Players_Pre] VALUES (247,'Oliver','Lindridge',19,5,27,82,251,'6-10','Yarwood University',1,40,0,0,1,16,0,5,0,4,3970000,4160000,4360000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,66.0,100.0,49,86,91,85,95,29,80,70,59,70,2,24,20,54,0,66,68,65,67,72,73,67,69,13,13,82,84,11,12,87,87,56,57,32,34,59,60,42,44,78,80,45,47,59,61,41,43,9.2,7.2,1.5,0.3,1.2,1.4,0.603,0.579,0.0);
INSERT INTO [Players_Pre] VALUES (248,'Clifford','Dorrwick',20,1,26,76,174,'6-4','Bramridge University',1,15,0,0,2,2,0,5,0,4,7160000,7510000,7870000,8230000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,83.0,100.0,92,90,42,50,35,18,51,48,27,62,14,5,43,15,23,83,87,34,37,79,82,75,79,24,24,45,49,41,45,91,91,55,59,46,49,89,92,92,96,40,43,91,94,83,86,75,79,24.2,3.9,9.6,1.9,0.2,4.6,0.477,0.864,0.432);
INSERT INTO [Players_Pre] VALUES (249,'Darius','Halfield',20,1,27,74,156,'6-2','Eldermore Tech',1,14,0,0,1,4,0,6,0,2,2690000,2820000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,81.0,100.0,76,80,70,46,19,39,55,69,87,65,12,0,46,21,21,63,64,34,36,75,77,69,70,17,17,41,43,37,38,86,86,49,50,41,43,80,82,75,77,37,39,74,76,65,66,63,65,10.7,2.2,4.9,0.9,0.3,2.4,0.418,0.816,0.39);
INSERT INTO [Players_Pre] VALUES (250,'Tony','Elmby',20,2,22,74,215,'6-2','Western Roshaven',1,9,0,0,1,2,0,0,0,5,4640000,4870000,5100000,5330000,5560000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,98.0,100.0,49,79,88,56,18,81,83,24,87,89,15,0,44,10,31,78,87,38,49,69,78,75,86,22,22,47,59,42,51,93,93,53,60,45,56,82,90,77,86,45,57,65,76,78,86,63,74,22.0,4.5,5.9,1.5,0.5,3.5,0.45,0.813,0.398);
INSERT INTO [Players_Pre] VALUES (251,'Cenak','Karmaz',20,2,33,77,188,'6-5','Turkey',18,19,0,0,1,21,0,10,3,4,4080000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,74.0,100.0,87,94,47,46,22,94,22,84,66,21,13,5,46,11,25,75,75,36,36,64,64,65,65,18,18,48,48,38,38,83,83,51,51,45,45,82,82,64,64,41,41,59,59,77,77,60,60,12.5,3.0,2.8,0.8,0.3,2.0,0.458,0.808,0.391);
INSERT INTO [Players_Pre] VALUES (252,'Greg','Ashcott',20,2,27,74,204,'6-2','Yarfield State',1,23,0,0,0,0,0,6,0,5,1760000,1840000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,81.0,100.0,50,87,77,76,76,52,18,31,27,95,15,0,45,11,29,59,60,34,35,59,61,57,58,13,13,40,42,33,35,82,82,49,50,39,40,71,72,63,65,37,38,50,52,65,66,55,57,6.0,1.3,1.1,0.4,0.1,1.1,0.377,0.695,0.301);
INSERT INTO [Players_Pre] VALUES (253,'Edward','Hollisner',20,3,26,80,211,'6-8','Pelfield State',1,12,0,0,1,30,0,3,0,4,7110000,7460000,7820000,8170000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,86.0,100.0,93,85,65,39,73,23,18,65,49,23,9,11,39,20,21,87,91,53,57,78,81,73,77,22,22,65,68,37,41,93,93,57,60,43,46,79,82,69,72,53,55,63,66,86,90,60,64,24.2,7.9,5.3,1.1,1.2,3.6,0.491,0.815,0.388);
INSERT INTO [Players_Pre] VALUES (254,'Joseph','Saxwick',20,3,28,81,233,'6-9','Central Salridge',1,6,0,0,2,13,0,5,0,6,3930000,4120000,4320000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,0,90.0,100.0,56,87,70,75,81,38,54,76,48,50,13,11,41,17,18,64,64,45,45,68,68,66,66,19,19,53,53,35,35,87,87,56,56,40,40,78,78,63,63,52,52,59,59,74,74,55,55,13.5,4.0,3.3,0.7,0.5,2.2,0.479,0.801,0.356);
INSERT INTO [Players_Pre] VALUES (255,'Shane','Saxman',20,3,27,77,201,'6-5','Eastern Wildale',1,34,0,0,1,3,0,5,0,6,1530000,1600000,1680000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,0,0,98.0,100.0,76,79,62,86,34,33,11,51,81,36,9,8,38,22,23,48,50,36,38,51,53,60,62,12,12,45,47,30,31,83,83,52,54,36,37,70,71,47,49,42,44,48,50,64,66,50,52,5.1,1.6,1.0,0.2,0.2,1.0,0.408,0.695,0.285);
INSERT INTO [Players_Pre] VALUES (256,'Quincy','Larkhart',20,4,34,80,242,'6-8','Western Glenridge',1,26,0,0,1,4,0,12,0,5,7210000,7570000,7930000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,1,0,89.0,100.0,61,82,52,43,64,61,69,81,26,43,3,12,37,42,6,80,80,72,72,84,84,72,72,22,22,77,77,30,30,92,92,61,61,41,41,79,79,58,58,80,80,51,51,74,74,49,49,19.9,10.9,3.4,0.7,2.2,2.7,0.549,0.813,0.289);
INSERT INTO [Players_Pre] VALUES (257,'Philip','Hollisridge',20,4,33,83,229,'6-11','Central Normont',1,41,0,0,0,0,0,12,0,4,3800000,3990000,4180000,4370000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,73.0,100.0,57,76,82,68,37,47,72,24,20,32,3,12,35,43,7,60,60,55,55,65,65,59,59,17,17,70,70,23,23,85,85,57,57,39,39,66,66,49,49,63,63,48,48,65,65,42,42,10.7,5.4,2.0,0.3,0.8,1.7,0.506,0.631,0.207);
INSERT INTO [Players_Pre] VALUES (258,'Branas','Dranar',20,4,24,83,215,'6-11','Serbia',15,25,0,0,1,16,0,1,2,4,1950000,2040000,2140000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,97.0,100.0,48,66,61,63,10,71,29,16,32,30,7,15,30,41,7,58,66,56,64,50,57,57,64,11,11,63,68,16,21,82,82,55,62,37,42,61,66,43,48,57,63,44,52,53,60,43,50,4.4,2.2,1.0,0.3,0.4,0.9,0.485,0.599,0.175);
INSERT INTO [Players_Pre] VALUES (259,'Victor','Garrworth',20,5,34,85,256,'7-1','Oakfield University',1,32,0,0,2,18,0,11,0,7,10350000,10860000,11380000,11900000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,85.0,100.0,71,91,40,95,89,46,78,61,6,29,3,25,19,51,2,89,89,87,87,86,86,75,75,24,24,92,92,20,20,96,96,62,62,37,37,76,76,48,48,87,87,50,50,75,75,45,45,20.7,13.5,3.4,0.7,2.9,2.8,0.636,0.75,0.213);
INSERT INTO [Players_Pre] VALUES (260,'Carter','Dunlow',20,5,32,84,276,'7-0','Galford Tech',1,35,0,0,1,7,0,9,0,4,3800000,3990000,4180000,4370000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,92.0,100.0,92,74,74,34,9,39,47,79,50,95,2,22,17,55,4,70,70,68,68,74,74,66,66,16,16,76,76,13,13,83,83,56,56,31,31,59,59,43,43,70,70,42,42,59,59,39,39,9.6,6.6,1.3,0.2,1.3,1.4,0.549,0.566,0.11);
INSERT INTO [Players_Pre] VALUES (261,'Gavin','Kirbton',21,1,33,75,172,'6-3','Western Holmont',1,23,0,0,0,0,0,10,0,7,10130000,10630000,11140000,11640000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,98.0,100.0,65,65,67,82,54,83,55,22,52,31,12,2,46,18,22,87,87,35,35,86,86,71,71,19,19,46,46,38,38,91,91,52,52,47,47,87,87,92,92,39,39,79,79,83,83,70,70,23.7,3.2,8.3,1.5,0.4,4.3,0.48,0.88,0.395);
INSERT INTO [Players_Pre] VALUES (262,'Serge','Fernandez',21,1,22,76,165,'6-4','Argentina',2,20,0,0,1,15,0,0,3,3,2920000,3060000,3210000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,51,98,74,26,60,10,65,56,74,35,9,1,51,17,22,70,80,33,43,59,70,66,75,13,13,41,48,31,39,85,85,48,59,43,54,80,91,70,81,34,45,72,80,61,71,56,65,10.2,2.0,4.1,0.8,0.1,2.1,0.409,0.773,0.291);
INSERT INTO [Players_Pre] VALUES (263,'Maurice','Garrworth',21,2,33,75,206,'6-3','Central Verfield',1,21,0,0,2,15,0,12,0,5,5940000,6230000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,99.0,100.0,53,88,82,54,56,61,12,20,31,21,9,4,52,8,27,82,82,38,38,75,75,75,75,21,21,47,47,41,41,87,87,56,56,44,44,85,85,73,73,41,41,61,61,75,75,65,65,19.8,3.4,4.9,1.5,0.4,3.1,0.456,0.823,0.414);
INSERT INTO [Players_Pre] VALUES (264,'Keltunde','Ilolade',21,2,21,80,206,'6-8','Nigeria',13,4,0,0,1,8,0,0,4,4,2760000,2890000,3030000,3170000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,88.0,100.0,47,69,47,68,88,27,80,54,12,79,15,5,39,13,28,60,70,36,46,64,72,62,70,11,11,41,51,36,45,83,83,50,60,42,50,73,80,64,72,39,50,57,67,63,72,57,67,9.1,1.8,2.8,0.8,0.3,1.7,0.447,0.735,0.386);
INSERT INTO [Players_Pre] VALUES (265,'Duane','Prytfield',21,2,27,75,212,'6-3','Eastern Melwyn',1,7,0,0,1,21,0,5,0,3,1160000,1210000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,63.0,100.0,79,87,81,47,37,55,66,49,77,63,15,2,45,8,30,57,58,33,35,53,54,51,53,9,9,39,41,32,33,80,80,47,49,39,40,71,72,51,53,32,34,46,47,59,60,44,46,5.1,0.9,1.2,0.2,0.1,1.0,0.389,0.697,0.338);
INSERT INTO [Players_Pre] VALUES (266,'Demetrius','Wickstead',21,3,33,80,227,'6-8','Northern Calstone',1,27,0,0,2,1,0,12,0,4,6140000,6440000,6750000,7060000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,70.0,100.0,75,65,92,25,79,49,17,33,39,86,13,11,37,20,19,72,72,45,45,76,76,72,72,19,19,60,60,34,34,87,87,58,58,41,41,78,78,63,63,53,53,55,55,75,75,58,58,21.1,6.2,4.4,1.0,0.9,3.1,0.49,0.798,0.313);
INSERT INTO [Players_Pre] VALUES (267,'Jonah','Brockmore',21,3,30,78,200,'6-6','Ashmont Tech',1,32,0,0,1,6,0,7,0,6,2990000,3130000,3280000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,91.0,100.0,81,79,40,76,8,49,62,54,27,90,9,8,47,18,18,57,57,39,39,59,59,61,61,12,12,50,50,28,28,82,82,52,52,39,39,70,70,60,60,43,43,46,46,66,66,52,52,11.1,3.0,1.7,0.7,0.5,1.6,0.417,0.676,0.268);
INSERT INTO [Players_Pre] VALUES (268,'Jason','Shelby',21,3,34,79,223,'6-7','Ardstone College',1,16,0,0,1,23,0,12,0,5,1830000,1920000,2010000,2100000,2190000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,90.0,100.0,45,77,87,62,56,71,86,20,77,93,9,9,41,19,22,57,57,39,39,59,59,53,53,13,13,45,45,27,27,76,76,52,52,39,39,64,64,47,47,41,41,47,47,63,63,49,49,6.2,1.8,1.1,0.3,0.2,1.1,0.414,0.658,0.279);
INSERT INTO [Players_Pre] VALUES (269,'Landon','Jastwick',21,4,28,81,248,'6-9','Brymont College',1,29,0,0,1,21,0,6,0,4,7490000,7860000,8230000,8610000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,73.0,100.0,87,85,88,47,85,13,53,32,69,10,3,17,32,42,6,77,77,62,62,80,80,71,71,20,20,77,77,26,26,90,90,56,56,40,40,74,74,52,52,74,74,51,51,71,71,51,51,19.6,10.7,3.9,0.9,1.6,2.8,0.541,0.734,0.266);
INSERT INTO [Players_Pre] VALUES (270,'Seroslav','Karko',21,4,22,83,255,'6-11','Ukraine',26,42,0,0,1,11,0,1,4,3,4240000,4450000,4660000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,98.0,100.0,79,77,69,62,63,81,67,70,31,57,9,13,30,43,5,59,66,60,71,53,61,62,73,15,15,69,78,19,26,81,81,54,64,36,46,70,81,45,53,65,73,43,51,57,66,44,53,8.9,5.9,1.5,0.6,1.0,1.4,0.511,0.716,0.167);
INSERT INTO [Players_Pre] VALUES (271,'Antoine','Dunwood',21,4,21,82,237,'6-10','Northern Belhaven',1,24,0,0,1,17,0,0,0,1,1780000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,66.0,100.0,48,66,78,49,86,43,40,34,58,53,9,16,34,37,4,47,58,53,64,48,58,52,61,12,12,61,71,15,26,79,79,54,63,36,47,65,73,42,54,52,60,42,51,49,58,37,44,2.6,2.4,1.1,0.4,0.5,0.8,0.506,0.659,0.139);
INSERT INTO [Players_Pre] VALUES (272,'Alvin','Ashmore',21,5,21,84,285,'7-0','Calmont State',1,49,0,0,2,9,0,0,0,2,7480000,7850000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,80.0,100.0,66,89,93,19,43,36,77,81,68,22,3,20,22,55,0,74,86,79,88,77,87,68,80,17,17,80,89,18,28,87,87,60,71,37,49,64,74,47,57,77,85,46,56,64,73,42,53,15.2,11.7,2.7,0.5,2.5,2.2,0.591,0.661,0.0);
INSERT INTO [Players_Pre] VALUES (273,'Marcus','Tullhart',21,5,27,86,263,'7-2','Eastern Belford',1,50,0,0,0,0,0,6,0,4,5290000,5550000,5810000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,69.0,100.0,91,78,92,79,71,23,53,94,56,58,7,22,15,52,4,65,67,72,73,62,64,61,63,14,14,73,74,11,13,82,82,57,58,32,33,62,64,44,46,72,74,40,42,61,63,40,41,9.3,6.1,1.1,0.3,1.3,1.3,0.563,0.614,0.09);
INSERT INTO [Players_Pre] VALUES (274,'Tiago','Costinho',22,1,23,74,179,'6-2','Brazil',4,10,0,0,1,10,0,2,3,2,7250000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,67.0,100.0,62,76,89,7,70,43,85,19,37,49,11,0,48,19,22,73,82,34,41,73,82,71,81,17,17,44,53,37,44,88,88,52,61,46,53,81,88,91,99,41,51,82,91,80,86,69,78,23.4,3.3,8.5,1.4,0.4,4.3,0.45,0.816,0.344);
INSERT INTO [Players_Pre] VALUES (275,'Fred','Fairing',22,1,29,76,172,'6-4','Southern Salwood',1,0,0,0,0,0,0,6,0,5,2680000,2810000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,94.0,100.0,56,68,85,14,75,33,80,58,72,67,10,4,45,20,21,56,56,33,33,58,58,65,65,13,13,39,39,31,31,81,81,49,49,38,38,72,72,74,74,34,34,73,73,62,62,52,52,10.0,1.4,4.7,0.5,0.3,2.3,0.424,0.739,0.308);
INSERT INTO [Players_Pre] VALUES (276,'Tyrone','Brockmore',22,2,32,75,214,'6-3','Northern Calstone',1,11,0,0,2,3,0,10,0,5,8020000,8420000,8820000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,69.0,100.0,98,82,83,52,81,83,89,78,53,68,9,5,47,9,30,80,80,41,41,77,77,74,74,19,19,50,50,41,41,91,91,55,55,48,48,88,88,73,73,46,46,63,63,85,85,67,67,25.3,4.8,5.3,1.4,0.7,3.6,0.479,0.892,0.406);
INSERT INTO [Players_Pre] VALUES (277,'Micah','Oswton',22,2,29,75,186,'6-3','Melmore State',1,3,0,0,2,12,0,8,0,6,2850000,2990000,3130000,3270000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,75.0,100.0,52,83,49,44,88,13,48,33,30,30,9,6,46,8,31,62,62,37,37,58,58,68,68,14,14,45,45,35,35,85,85,49,49,43,43,77,77,65,65,39,39,62,62,66,66,54,54,11.2,2.2,3.7,0.6,0.3,2.1,0.428,0.771,0.321);
INSERT INTO [Players_Pre] VALUES (278,'Morgan','Cranemore',22,2,30,79,221,'6-7','Southern Crescliff',1,23,0,0,2,14,0,8,0,6,2150000,2250000,2360000,2470000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,62.0,100.0,95,65,53,12,81,86,52,83,59,67,14,5,43,10,28,60,60,35,35,59,59,59,59,11,11,42,42,35,35,81,81,50,50,42,42,74,74,60,60,38,38,50,50,63,63,56,56,4.6,1.7,1.1,0.4,0.2,0.9,0.453,0.712,0.371);
INSERT INTO [Players_Pre] VALUES (279,'Kerlan','Sahoglu',22,3,33,79,196,'6-7','Turkey',18,30,0,0,1,19,0,12,1,5,5180000,5430000,5690000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,78.0,100.0,76,70,82,34,90,61,90,78,53,46,10,6,44,17,23,77,77,48,48,69,69,74,74,19,19,58,58,35,35,87,87,54,54,41,41,74,74,67,67,50,50,61,61,69,69,60,60,18.6,5.9,5.4,1.2,1.1,3.1,0.444,0.748,0.359);
INSERT INTO [Players_Pre] VALUES (280,'Klad','Hoffhardt',22,3,30,79,219,'6-7','Germany',9,16,0,0,1,19,0,8,2,7,2630000,2760000,2890000,3020000,3150000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,1,1,0,0,74.0,100.0,54,67,42,94,56,45,25,42,72,74,8,7,41,23,21,66,66,39,39,60,60,61,61,11,11,49,49,32,32,82,82,51,51,37,37,74,74,60,60,43,43,46,46,64,64,46,46,10.2,3.3,1.9,0.5,0.4,1.6,0.441,0.723,0.319);
INSERT INTO [Players_Pre] VALUES (281,'Dean','Lindton',22,3,21,77,219,'6-5','Northern Calstone',1,14,0,0,2,25,0,0,0,3,1550000,1620000,1700000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,79.0,100.0,58,90,95,86,67,34,53,52,47,54,12,11,39,18,20,55,66,39,47,47,57,57,66,9,9,47,58,29,38,82,82,49,60,37,47,64,75,55,65,41,50,44,52,59,70,40,48,4.9,1.3,1.0,0.2,0.2,0.9,0.431,0.657,0.297);
INSERT INTO [Players_Pre] VALUES (282,'Caleb','Martworth',22,4,26,83,247,'6-11','Marford Tech',1,47,0,0,2,12,0,5,0,3,8850000,9290000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,73.0,100.0,73,73,71,12,39,17,92,88,66,82,3,16,38,39,4,76,79,69,73,79,81,78,82,21,21,76,79,32,34,94,94,58,61,40,44,80,83,54,57,75,77,55,58,75,79,48,52,19.6,11.0,4.4,0.9,2.1,3.0,0.565,0.794,0.332);
INSERT INTO [Players_Pre] VALUES (283,'Samuel','Newbworth',22,4,27,80,253,'6-8','Harview Tech',1,25,0,0,0,0,0,4,0,6,2930000,3070000,3220000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,0,82.0,100.0,90,73,85,73,34,50,58,80,39,27,8,12,38,39,3,52,53,59,61,63,65,61,62,10,10,69,71,17,19,80,80,54,56,34,36,66,68,42,44,61,63,45,46,53,54,39,41,7.2,5.2,1.5,0.3,0.9,1.3,0.491,0.631,0.147);
INSERT INTO [Players_Pre] VALUES (284,'Jacob','Kendwood',22,4,29,82,217,'6-10','Northern Dorbrook',1,50,0,0,1,16,0,6,0,5,1140000,1190000,1250000,1310000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,0,95.0,100.0,48,72,75,87,6,90,26,46,60,23,3,14,32,43,8,56,56,47,47,55,55,54,54,7,7,60,60,12,12,79,79,51,51,31,31,57,57,38,38,49,49,40,40,49,49,38,38,3.3,1.9,1.0,0.1,0.4,0.8,0.443,0.584,0.109);
INSERT INTO [Players_Pre] VALUES (285,'David','Newbridge',22,5,25,85,281,'7-1','Southern Yarwood',1,45,0,0,1,8,0,3,0,3,8850000,9290000,9730000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,87.0,100.0,60,94,78,21,76,41,89,42,14,81,6,19,19,54,2,75,79,87,93,76,82,69,74,22,22,90,95,17,21,89,89,62,67,37,41,73,77,43,47,83,88,46,51,70,75,46,52,17.8,13.5,2.6,0.7,2.9,2.4,0.622,0.759,0.166);
INSERT INTO [Players_Pre] VALUES (286,'Quincy','Morland',22,5,27,81,283,'6-9','Marford Tech',1,42,0,0,1,13,0,4,0,6,4060000,4260000,4460000,4660000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,74.0,100.0,79,65,48,12,75,10,75,84,17,46,6,19,14,56,5,62,64,78,80,64,65,60,61,14,14,70,72,12,13,86,86,55,57,31,32,61,63,40,42,68,70,43,45,61,63,37,38,8.6,5.8,1.5,0.3,1.6,1.4,0.54,0.615,0.146);
INSERT INTO [Players_Pre] VALUES (287,'Ivan','Ramswood',23,1,33,77,170,'6-5','Eastern Bramridge',1,2,0,0,2,20,0,10,0,5,5040000,5290000,5540000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,100.0,100.0,57,97,43,56,53,95,59,61,49,38,11,5,43,15,26,70,70,34,34,70,70,62,62,18,18,42,42,38,38,86,86,52,52,44,44,78,78,81,81,38,38,74,74,69,69,70,70,17.1,2.8,7.3,1.7,0.2,3.5,0.457,0.807,0.373);
INSERT INTO [Players_Pre] VALUES (288,'Fello','Ibararro',23,1,32,77,180,'6-5','Puerto Rico',23,12,0,0,2,12,0,10,3,5,3460000,3630000,3800000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,80.0,100.0,49,95,80,87,70,33,77,68,51,91,15,0,49,16,20,64,64,32,32,59,59,55,55,12,12,38,38,35,35,83,83,48,48,40,40,79,79,78,78,34,34,62,62,65,65,57,57,9.3,1.6,3.4,0.9,0.2,1.9,0.417,0.787,0.324);
INSERT INTO [Players_Pre] VALUES (289,'Max','Hollisridge',23,2,29,76,218,'6-4','Bramfield College',1,13,0,0,1,7,0,7,0,3,4860000,5100000,5340000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,60.0,100.0,98,92,68,68,5,18,55,57,71,32,11,5,46,7,31,72,72,38,38,70,70,62,62,14,14,44,44,35,35,87,87,51,51,42,42,81,81,69,69,39,39,61,61,72,72,55,55,18.7,3.0,5.1,1.1,0.4,3.1,0.437,0.821,0.343);
INSERT INTO [Players_Pre] VALUES (290,'Omar','Brockwell',23,2,32,75,186,'6-3','Eastern Tamford',1,20,0,0,2,7,0,11,0,7,1760000,1840000,1930000,2020000,2110000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,60.0,100.0,86,78,51,54,79,80,10,43,87,53,14,6,44,11,25,57,57,32,32,57,57,54,54,15,15,44,44,34,34,78,78,48,48,40,40,70,70,60,60,34,34,47,47,57,57,52,52,8.1,1.9,1.9,0.5,0.2,1.4,0.417,0.72,0.357);
INSERT INTO [Players_Pre] VALUES (291,'Oscar','Fairick',23,2,21,80,201,'6-8','Southern Harcliff',1,18,0,0,1,18,0,0,0,1,840000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,77.0,100.0,81,97,80,49,25,78,43,38,50,91,15,5,40,10,30,50,58,33,43,48,60,50,61,12,12,39,50,31,40,75,75,46,55,38,48,68,78,57,65,32,39,51,59,51,63,43,50,3.2,1.3,1.4,0.2,0.2,0.9,0.402,0.66,0.313);
INSERT INTO [Players_Pre] VALUES (292,'Bryce','Nashridge',23,3,34,77,205,'6-5','Western Yarwood',1,7,0,0,1,26,0,13,0,3,7400000,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,87.0,100.0,81,98,69,34,41,92,46,32,63,16,10,11,44,17,18,77,77,45,45,69,69,66,66,19,19,55,55,34,34,84,84,56,56,43,43,73,73,61,61,51,51,53,53,77,77,57,57,20.8,5.7,4.2,1.1,0.8,3.0,0.491,0.736,0.345);
INSERT INTO [Players_Pre] VALUES (293,'Tony','Pryter',23,3,34,79,216,'6-7','Ravview Tech',1,27,0,0,1,9,0,12,0,3,5540000,5810000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,1,1,0,0,63.0,100.0,81,89,43,57,25,74,75,30,46,81,10,9,43,20,18,58,58,45,45,59,59,60,60,16,16,55,55,31,31,87,87,52,52,39,39,70,70,60,60,49,49,53,53,70,70,54,54,10.9,3.3,2.7,0.6,0.7,1.8,0.449,0.684,0.321);
INSERT INTO [Players_Pre] VALUES (294,'Juline','Rousselle',23,3,26,82,217,'6-10','France',8,34,0,0,0,0,0,5,4,4,1930000,2020000,2120000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,74.0,100.0,49,81,69,33,57,95,13,24,28,46,10,11,44,17,18,52,55,37,41,51,54,48,51,7,7,44,48,24,27,80,80,49,52,34,37,66,69,51,53,43,47,43,46,57,60,45,48,5.1,1.2,0.7,0.2,0.2,0.9,0.42,0.673,0.216);
INSERT INTO [Players_Pre] VALUES (295,'Terrence','Tullford',23,4,28,80,223,'6-8','Western Lanview',1,26,0,0,1,27,0,6,0,6,8200000,8610000,9020000,9430000,9840000,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,87.0,100.0,51,95,48,90,64,72,10,20,19,77,3,16,38,39,4,80,80,62,62,68,68,72,72,21,21,76,76,23,23,92,92,58,58,42,42,74,74,53,53,66,66,49,49,66,66,51,51,16.6,10.1,3.2,0.9,1.7,2.4,0.556,0.747,0.203);
INSERT INTO [Players_Pre] VALUES (296,'Luther','Tullhart',23,4,21,81,226,'6-9','Valwyn State',1,53,0,0,1,21,0,0,0,1,3070000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,78.0,100.0,66,93,85,32,88,26,26,84,10,55,3,12,38,41,6,62,74,56,66,48,57,54,65,11,11,59,70,10,22,82,82,51,62,35,45,66,74,44,55,58,66,42,52,57,64,40,51,8.7,4.9,1.5,0.4,1.0,1.4,0.459,0.671,0.074);
INSERT INTO [Players_Pre] VALUES (297,'Alan','Ulmcott',23,4,31,80,244,'6-8','Southern Oakmore',1,43,0,0,2,5,0,9,0,4,1350000,1410000,1480000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,0,81.0,100.0,63,74,84,19,80,62,93,76,76,26,4,17,30,41,8,52,52,44,44,55,55,54,54,12,12,55,55,13,13,78,78,52,52,34,34,64,64,36,36,56,56,39,39,51,51,37,37,3.7,2.1,1.0,0.3,0.3,0.8,0.48,0.655,0.15);
INSERT INTO [Players_Pre] VALUES (298,'Rileyan','Kentham',23,5,30,82,275,'6-10','Canada',5,45,0,0,0,0,0,7,3,5,7490000,7860000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,98.0,100.0,74,76,47,20,94,19,51,16,40,22,1,25,21,52,1,71,71,73,73,65,65,61,61,15,15,74,74,12,12,87,87,59,59,34,34,65,65,41,41,78,78,46,46,65,65,39,39,16.5,10.3,3.1,0.6,2.2,2.4,0.591,0.631,0.099);
INSERT INTO [Players_Pre] VALUES (299,'Larry','Newbson',23,5,31,84,263,'7-0','Verfield State',1,38,0,0,1,26,0,8,0,6,3770000,3950000,4140000,4330000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,80.0,100.0,50,69,81,10,50,10,80,86,25,67,7,23,11,55,4,63,63,63,63,70,70,57,57,15,15,72,72,11,11,82,82,55,55,33,33,60,60,37,37,67,67,42,42,54,54,37,37,7.6,5.9,1.6,0.3,1.1,1.3,0.55,0.62,0.095);
INSERT INTO [Players_Pre] VALUES (300,'Clarence','Quillcott',24,1,33,74,173,'6-2','Harview Tech',1,2,0,0,1,26,0,10,0,7,4140000,4340000,4550000,4760000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,65.0,100.0,48,93,59,66,21,23,50,77,43,47,10,0,48,20,22,64,64,34,34,73,73,62,62,19,19,45,45,34,34,89,89,50,50,42,42,79,79,81,81,39,39,71,71,65,65,69,69,16.0,3.0,6.8,1.5,0.3,3.3,0.429,0.768,0.366);
INSERT INTO [Players_Pre] VALUES (301,'Joran','Schinger',24,1,25,72,170,'6-0','Germany',9,21,0,0,0,0,0,3,1,5,2300000,2410000,2530000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,96.0,100.0,46,85,42,82,31,71,70,42,59,90,14,0,44,21,21,68,74,33,37,65,69,55,61,15,15,42,48,32,36,80,80,47,51,39,44,75,81,71,75,35,41,63,68,60,65,53,58,8.2,1.9,3.7,0.8,0.3,1.9,0.414,0.738,0.336);
INSERT INTO [Players_Pre] VALUES (302,'Anthony','Brocklow',24,2,24,77,215,'6-5','Eastern Cresmore',1,0,0,0,2,23,0,3,0,7,5810000,6100000,6390000,6680000,6970000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,85.0,100.0,87,69,46,11,23,67,76,62,82,47,14,3,44,12,27,73,79,37,44,76,83,72,77,19,19,46,52,39,47,92,92,52,59,47,52,82,88,71,77,41,47,61,66,80,86,62,68,21.5,3.4,5.3,1.3,0.5,3.3,0.474,0.82,0.386);
INSERT INTO [Players_Pre] VALUES (303,'Austin','Ashing',24,2,29,75,209,'6-3','Western Havleigh',1,15,0,0,0,0,0,8,0,4,3690000,3870000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,72.0,100.0,56,74,57,38,59,90,11,22,40,80,10,3,43,13,31,65,65,36,36,67,67,59,59,14,14,45,45,37,37,82,82,53,53,41,41,78,78,67,67,41,41,57,57,70,70,54,54,12.4,2.1,2.9,0.7,0.3,2.0,0.448,0.805,0.359);
INSERT INTO [Players_Pre] VALUES (304,'James','Quillham',24,2,29,75,205,'6-3','Dorbrook University',1,20,0,0,1,19,0,8,0,1,1140000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,73.0,100.0,98,89,91,41,51,28,38,17,7,87,15,1,45,8,31,51,51,32,32,44,44,56,56,9,9,39,39,33,33,76,76,47,47,39,39,70,70,51,51,34,34,43,43,57,57,43,43,4.6,1.1,0.9,0.4,0.2,0.9,0.377,0.684,0.303);
INSERT INTO [Players_Pre] VALUES (305,'Leon','Ulmton',24,3,24,80,217,'6-8','Western Ashwood',1,17,0,0,1,20,0,2,0,5,6420000,6740000,7060000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,1,0,87.0,100.0,57,95,41,22,92,51,65,68,17,20,8,9,41,19,23,75,81,52,58,76,82,76,83,19,19,62,69,36,43,91,91,55,62,44,50,78,86,68,73,57,64,62,69,74,81,57,63,19.8,7.1,5.1,1.2,1.2,3.2,0.471,0.806,0.365);
INSERT INTO [Players_Pre] VALUES (306,'Sergn','Navales',24,3,23,81,218,'6-9','Spain',17,43,0,0,1,14,0,0,2,4,2890000,3030000,3170000,3320000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,61.0,100.0,79,82,76,83,32,21,15,90,21,87,11,10,40,20,19,53,59,40,47,57,66,59,67,11,11,50,57,28,35,83,83,51,61,39,47,72,78,51,60,44,51,51,59,64,73,47,55,9.8,3.3,2.6,0.5,0.4,1.7,0.434,0.728,0.307);
INSERT INTO [Players_Pre] VALUES (307,'Walter','Haskby',24,3,22,77,196,'6-5','Dalmore College',1,8,0,0,2,29,0,0,0,3,1730000,1810000,1900000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,83.0,100.0,81,93,49,8,72,51,64,56,11,10,10,9,40,22,19,55,63,40,49,51,62,51,62,10,10,50,58,29,40,76,76,52,60,35,43,66,76,50,58,46,53,48,59,55,62,43,54,3.7,1.6,1.2,0.4,0.2,0.9,0.411,0.678,0.272);
INSERT INTO [Players_Pre] VALUES (308,'Oscar','Merrridge',24,4,33,80,218,'6-8','Weswyn Tech',1,54,0,0,0,0,0,11,0,6,8340000,8750000,9170000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,0,80.0,100.0,95,96,91,29,9,66,22,84,67,53,5,11,39,41,4,71,71,75,75,81,81,66,66,17,17,77,77,26,26,86,86,59,59,40,40,75,75,50,50,72,72,51,51,77,77,48,48,21.1,10.5,3.5,0.7,2.4,2.9,0.526,0.726,0.26);
INSERT INTO [Players_Pre] VALUES (309,'Thanoas','Halkitsis',24,4,28,81,249,'6-9','Greece',10,24,0,0,1,19,0,7,2,6,4850000,5090000,5330000,5570000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,0,98.0,100.0,73,71,81,62,46,95,58,68,35,10,8,16,31,37,8,70,70,59,59,60,60,61,61,17,17,71,71,20,20,87,87,55,55,38,38,65,65,43,43,63,63,41,41,67,67,41,41,11.5,5.7,1.5,0.5,0.9,1.6,0.517,0.666,0.175);
INSERT INTO [Players_Pre] VALUES (310,'Lawrence','Quillcott',24,4,33,83,220,'6-11','Faldale State',1,23,0,0,2,29,0,12,0,6,2140000,2240000,2350000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,91.0,100.0,61,85,47,66,82,26,12,34,72,26,8,12,35,40,5,50,50,56,56,47,47,57,57,9,9,61,61,16,16,79,79,52,52,34,34,59,59,42,42,51,51,39,39,56,56,35,35,4.5,2.2,0.8,0.1,0.5,0.9,0.482,0.603,0.166);
INSERT INTO [Players_Pre] VALUES (311,'Harold','Elmstead',24,5,23,82,247,'6-10','Western Dunmore',1,36,0,0,1,8,0,1,0,3,6310000,6620000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,61.0,100.0,56,66,68,15,60,69,47,51,56,51,1,23,24,52,0,72,81,80,90,76,82,75,85,18,18,83,92,13,19,87,87,59,69,34,40,63,71,44,54,77,85,44,53,64,70,45,53,15.0,12.0,2.4,0.7,2.6,2.1,0.608,0.625,0.0);
INSERT INTO [Players_Pre] VALUES (312,'Troy','Rowlton',24,5,26,84,275,'7-0','Eastern Harcliff',1,51,0,0,0,0,0,4,0,5,3940000,4130000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,76.0,100.0,71,82,76,91,66,11,33,33,79,32,6,25,12,54,3,57,60,72,76,67,70,57,60,15,15,76,79,8,12,86,86,57,60,33,36,57,59,36,39,66,69,37,41,56,59,40,44,8.3,6.0,1.0,0.4,1.4,1.2,0.575,0.573,0.105);
INSERT INTO [Players_Pre] VALUES (313,'Patrick','Prytfield',25,1,29,71,177,'5-11','Western Holmont',1,6,0,0,1,9,0,7,0,6,5640000,5920000,6200000,6480000,6760000,0,0,0,0,0,0,0,0,0,1,0,0,0,1,0,0,0,0,91.0,100.0,94,97,72,56,21,80,50,86,90,48,10,0,49,16,25,73,73,33,33,76,76,65,65,17,17,46,46,35,35,88,88,52,52,42,42,79,79,82,82,37,37,78,78,72,72,61,61,18.3,3.9,8.1,1.1,0.3,3.8,0.418,0.764,0.337);
INSERT INTO [Players_Pre] VALUES (314,'Norman','Garrley',25,1,32,75,190,'6-3','Oakbrook Tech',1,5,0,0,1,20,0,10,0,6,1860000,1950000,2040000,2130000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,60.0,100.0,95,94,54,64,32,90,26,45,27,80,13,4,41,19,23,51,51,32,32,60,60,52,52,9,9,36,36,28,28,81,81,45,45,39,39,69,69,72,72,33,33,65,65,56,56,54,54,8.6,1.6,3.6,0.6,0.2,1.9,0.416,0.692,0.294);
INSERT INTO [Players_Pre] VALUES (315,'Vince','Hollisham',25,2,27,76,216,'6-4','Valwyn State',1,0,0,0,1,28,0,6,0,4,4760000,4990000,5230000,5470000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,100.0,100.0,70,88,63,73,35,56,68,53,33,30,13,3,46,13,25,73,75,38,40,72,73,61,63,18,18,44,45,39,40,85,85,53,54,44,46,77,79,70,72,38,40,61,62,75,77,59,60,19.9,3.5,5.4,1.2,0.5,3.2,0.464,0.746,0.397);
INSERT INTO [Players_Pre] VALUES (316,'Cameron','Blaylow',25,2,29,74,206,'6-2','Norcliff Tech',1,14,0,0,1,25,0,6,0,6,2390000,2500000,2620000,2740000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,80.0,100.0,61,72,51,84,9,84,95,86,57,33,13,0,54,7,26,64,64,33,33,55,55,55,55,12,12,44,44,32,32,79,79,49,49,40,40,77,77,65,65,39,39,47,47,64,64,52,52,9.1,2.6,2.1,0.7,0.2,1.6,0.405,0.751,0.292);
INSERT INTO [Players_Pre] VALUES (317,'Joel','Jastwick',25,2,30,76,218,'6-4','Harhaven State',1,8,0,0,1,28,0,8,0,7,1140000,1190000,1250000,1310000,1360000,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,97.0,100.0,81,80,92,31,21,29,83,65,80,82,9,7,48,7,29,52,52,31,31,52,52,48,48,10,10,39,39,32,32,79,79,48,48,36,36,68,68,56,56,33,33,40,40,55,55,48,48,4.7,0.9,0.7,0.2,0.1,0.9,0.399,0.685,0.29);
INSERT INTO [Players_Pre] VALUES (318,'Gavin','Saxman',25,3,32,77,198,'6-5','Lanford State',1,25,0,0,1,2,0,10,0,3,6050000,6350000,6650000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,82.0,100.0,77,65,70,5,61,80,80,10,60,66,9,11,40,23,17,72,72,46,46,66,66,65,65,17,17,57,57,32,32,87,87,54,54,42,42,78,78,60,60,49,49,51,51,75,75,56,56,20.5,6.4,3.9,1.1,0.9,2.9,0.485,0.759,0.346);
INSERT INTO [Players_Pre] VALUES (319,'Dylan','Quillwick',25,3,32,82,210,'6-10','Valwyn State',1,7,0,0,1,21,0,11,0,6,2150000,2250000,2360000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,0,0,93.0,100.0,62,78,40,30,10,71,33,53,31,42,8,7,47,21,17,53,53,42,42,55,55,60,60,14,14,50,50,29,29,80,80,52,52,38,38,67,67,55,55,47,47,45,45,54,54,47,47,6.9,3.5,1.8,0.6,0.5,1.3,0.43,0.676,0.286);
INSERT INTO [Players_Pre] VALUES (320,'Krisis','Sabevicius',25,3,27,80,215,'6-8','Lithuania',12,12,0,0,0,0,0,4,3,1,2500000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,76.0,100.0,94,67,54,31,26,38,69,70,8,87,11,11,43,17,18,51,53,36,37,55,57,57,58,9,9,49,50,26,27,79,79,48,49,37,39,67,68,53,55,42,43,40,41,61,63,44,45,4.6,1.5,0.9,0.3,0.2,0.9,0.403,0.678,0.247);
INSERT INTO [Players_Pre] VALUES (321,'Ricky','Lowrner',25,4,30,81,220,'6-9','Dalwyn State',1,47,0,0,2,9,0,8,0,4,5950000,6240000,6540000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,0,76.0,100.0,96,90,76,28,85,15,77,28,26,45,8,11,38,40,3,76,76,60,60,67,67,62,62,19,19,76,76,25,25,85,85,55,55,37,37,70,70,46,46,63,63,49,49,67,67,45,45,16.8,9.7,3.3,0.8,1.7,2.5,0.503,0.708,0.254);
INSERT INTO [Players_Pre] VALUES (322,'Randall','Bramick',25,4,23,81,232,'6-9','Central Roshaven',1,41,0,0,0,0,0,2,0,2,2850000,2990000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,94.0,100.0,99,87,91,28,45,70,41,16,72,77,4,16,35,42,3,62,71,54,64,51,58,56,64,15,15,67,74,14,21,81,81,51,61,34,42,67,75,44,53,52,60,39,45,55,62,40,49,7.9,4.6,1.4,0.4,0.9,1.3,0.492,0.659,0.157);
INSERT INTO [Players_Pre] VALUES (323,'Antoine','Pennfield',25,4,32,81,255,'6-9','Southern Crescliff',1,23,0,0,1,9,0,10,0,4,1260000,1320000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,71.0,100.0,60,88,84,89,44,18,70,53,81,24,5,11,40,38,6,46,46,48,48,43,43,50,50,7,7,51,51,10,10,74,74,51,51,32,32,57,57,37,37,47,47,33,33,46,46,32,32,2.6,2.2,0.3,0.1,0.3,0.6,0.45,0.543,0.084);
INSERT INTO [Players_Pre] VALUES (324,'Kelvin','Ulmridge',25,5,25,84,257,'7-0','Central Selbrook',1,44,0,0,1,1,0,2,0,3,7370000,7730000,8100000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,93.0,100.0,71,80,76,83,80,39,16,48,59,88,6,25,17,51,1,75,80,79,83,71,76,68,72,16,16,74,79,14,18,88,88,60,66,35,41,66,70,42,47,74,79,44,50,68,74,43,49,17.8,9.9,2.4,0.7,2.5,2.3,0.613,0.648,0.124);
INSERT INTO [Players_Pre] VALUES (325,'Melvin','Dunwell',25,5,26,81,262,'6-9','Eastern Tamleigh',1,32,0,0,1,9,0,5,0,4,4200000,4410000,4620000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,1,1,1,88.0,100.0,51,74,69,55,58,40,70,78,18,84,7,22,10,57,4,65,68,74,77,60,63,56,60,14,14,74,77,8,11,80,80,57,60,30,33,56,60,41,45,72,75,42,45,51,53,40,44,6.5,6.9,1.6,0.2,1.5,1.2,0.563,0.536,0.103);
INSERT INTO [Players_Pre] VALUES (326,'Radek','Jelinic',26,1,29,71,193,'5-11','Serbia',15,16,0,0,1,12,0,6,2,6,6410000,6730000,7050000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,0,0,0,0,91.0,100.0,94,98,48,56,12,23,10,79,29,93,14,0,43,20,23,74,74,33,33,67,67,67,67,15,15,43,43,34,34,89,89,51,51,42,42,78,78,85,85,38,38,75,75,70,70,71,71,17.7,3.4,7.2,1.7,0.2,3.5,0.431,0.782,0.342);
INSERT INTO [Players_Pre] VALUES (327,'Elijah','Pellridge',26,1,23,77,173,'6-5','Eastern Ardstone',1,21,0,0,1,3,0,1,0,4,2460000,2580000,2700000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,77.0,100.0,51,96,63,40,50,13,49,36,60,36,9,5,46,15,25,52,60,33,41,62,72,60,68,14,14,39,47,32,41,81,81,47,54,38,44,75,82,70,80,34,43,69,77,54,62,56,62,7.3,1.1,3.9,0.6,0.3,1.9,0.401,0.752,0.329);
INSERT INTO [Players_Pre] VALUES (328,'Dale','Oswwood',26,2,26,76,202,'6-4','Central Bramridge',1,25,0,0,2,17,0,3,0,3,4070000,4270000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,100.0,100.0,95,70,84,37,73,49,55,16,32,55,9,5,47,10,29,69,72,35,38,67,70,68,72,17,17,43,47,35,38,81,81,50,53,44,47,80,84,68,71,41,44,59,62,66,69,54,57,16.9,2.9,4.6,1.1,0.3,2.8,0.44,0.784,0.351);
INSERT INTO [Players_Pre] VALUES (329,'Damon','Fairlow',26,2,21,77,186,'6-5','Wesridge State',1,8,0,0,2,17,0,0,0,3,3170000,3320000,3480000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,64.0,100.0,47,74,49,88,14,47,74,45,5,17,13,7,41,12,27,60,70,35,44,48,59,51,59,11,11,43,53,31,41,76,76,47,55,39,51,72,84,61,72,35,42,54,65,66,74,50,60,10.8,1.5,2.5,0.7,0.2,1.8,0.409,0.701,0.317);
INSERT INTO [Players_Pre] VALUES (330,'Bennett','Rowlridge',26,2,28,78,200,'6-6','Northern Galmont',1,18,0,0,1,25,0,6,0,4,990000,1030000,1080000,1130000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,74.0,100.0,85,98,86,9,17,34,88,95,75,85,14,5,41,10,30,40,40,30,30,42,42,47,47,7,7,36,36,29,29,76,76,45,45,37,37,65,65,50,50,34,34,45,45,51,51,46,46,3.3,1.3,1.3,0.4,0.2,0.9,0.383,0.664,0.301);
INSERT INTO [Players_Pre] VALUES (331,'Ian','Tullcott',26,3,34,81,201,'6-9','Western Cresmont',1,38,0,0,2,28,0,12,0,7,5210000,5470000,5730000,5990000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,0,0,66.0,100.0,73,71,60,43,58,34,15,34,58,23,7,10,44,20,19,66,66,43,43,67,67,57,57,15,15,55,55,29,29,81,81,54,54,40,40,74,74,60,60,43,43,50,50,70,70,52,52,17.3,5.6,3.7,1.1,0.8,2.6,0.459,0.712,0.314);
INSERT INTO [Players_Pre] VALUES (332,'Warren','Kendridge',26,3,28,77,235,'6-5','Western Selbrook',1,35,0,0,0,0,0,6,0,4,2110000,2210000,2320000,2420000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,69.0,100.0,55,86,46,87,82,55,80,20,27,74,9,8,41,22,20,62,62,38,38,62,62,56,56,11,11,49,49,26,26,80,80,52,52,36,36,65,65,52,52,39,39,44,44,59,59,44,44,8.6,3.0,1.5,0.6,0.4,1.4,0.426,0.631,0.289);
INSERT INTO [Players_Pre] VALUES (333,'Omar','Newbridge',26,3,27,78,226,'6-6','Oakfield University',1,9,0,0,1,13,0,6,0,5,1320000,1380000,1450000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,76.0,100.0,64,66,71,42,36,44,43,81,77,74,11,11,36,21,21,51,52,35,37,55,57,49,51,10,10,41,43,26,28,75,75,49,51,36,37,63,65,51,53,41,42,37,39,56,57,40,41,4.5,1.4,0.4,0.4,0.2,0.8,0.422,0.606,0.259);
INSERT INTO [Players_Pre] VALUES (334,'Charles','Elding',26,4,28,83,219,'6-11','Ravdale Tech',1,34,0,0,0,0,0,5,0,7,7060000,7410000,7760000,8110000,8470000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,0,60.0,100.0,65,86,78,22,75,50,57,74,6,10,6,17,31,42,4,70,70,57,57,68,68,65,65,18,18,69,69,18,18,84,84,56,56,38,38,70,70,48,48,69,69,42,42,67,67,47,47,17.1,9.1,1.9,0.7,1.5,2.1,0.539,0.706,0.152);
INSERT INTO [Players_Pre] VALUES (335,'Dominic','Eldby',26,4,32,80,229,'6-8','Southern Weswyn',1,27,0,0,0,0,0,9,0,6,3130000,3280000,3440000,3590000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,0,66.0,100.0,79,87,91,79,17,91,18,11,5,89,4,12,39,41,4,65,65,51,51,54,54,54,54,13,13,60,60,16,16,81,81,54,54,38,38,67,67,41,41,56,56,45,45,55,55,40,40,6.9,4.2,1.6,0.5,0.8,1.3,0.501,0.641,0.141);
INSERT INTO [Players_Pre] VALUES (336,'Micah','Dunlow',26,4,21,83,219,'6-11','Selmont College',1,44,0,0,1,13,0,0,0,4,1460000,1530000,1600000,1670000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,91.0,100.0,98,75,82,26,18,25,40,49,28,71,5,15,31,41,8,54,61,48,60,42,51,50,58,10,10,57,69,10,22,73,73,48,57,32,40,57,66,37,48,46,53,34,42,48,56,38,49,3.6,2.2,0.4,0.1,0.3,0.7,0.423,0.563,0.085);
INSERT INTO [Players_Pre] VALUES (337,'Gerald','Brocklow',26,5,34,82,262,'6-10','Northern Havmore',1,50,0,0,1,3,0,13,0,1,8050000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,98.0,100.0,83,91,76,88,16,87,60,44,36,29,2,22,20,51,5,73,73,69,69,69,69,62,62,16,16,76,76,13,13,88,88,58,58,34,34,61,61,43,43,79,79,44,44,67,67,42,42,17.0,10.6,2.2,0.7,2.1,2.2,0.592,0.621,0.139);
INSERT INTO [Players_Pre] VALUES (338,'Jonah','Lindton',26,5,29,85,254,'7-1','Northern Dalmont',1,52,0,0,1,18,0,7,0,6,2270000,2380000,2490000,2610000,2720000,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,66.0,100.0,77,95,60,64,32,91,85,20,69,31,6,23,12,55,4,60,60,64,64,60,60,57,57,13,13,67,67,7,7,77,77,56,56,28,28,56,56,36,36,61,61,40,40,48,48,37,37,5.7,5.7,1.5,0.4,1.2,1.1,0.53,0.54,0.066);
INSERT INTO [Players_Pre] VALUES (339,'Rileyran','Harggrove',27,1,24,71,182,'5-11','Australia',3,18,0,0,1,18,0,3,4,4,4050000,4250000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,0,0,0,0,73.0,100.0,49,70,58,24,86,23,62,21,49,69,13,0,43,18,26,85,92,34,41,84,91,70,76,21,21,45,51,41,47,89,89,55,61,46,51,88,96,85,93,38,44,83,89,73,78,72,80,19.4,3.7,8.4,1.6,0.4,4.0,0.465,0.907,0.394);
INSERT INTO [Players_Pre] VALUES (340,'Perry','Nashman',27,1,26,76,183,'6-4','Central Holmont',1,23,0,0,1,27,0,3,0,3,2790000,2920000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,0,0,0,73.0,100.0,91,99,66,10,22,46,73,34,34,47,11,0,49,17,23,80,83,34,38,71,75,65,68,18,18,42,45,38,41,86,86,49,53,42,46,81,84,82,85,39,42,80,83,66,70,71,75,9.9,1.6,5.5,0.9,0.2,2.5,0.43,0.788,0.4);
INSERT INTO [Players_Pre] VALUES (341,'Gerald','Halfield',27,2,26,79,221,'6-7','Eastern Corcliff',1,2,0,0,2,1,0,5,0,5,4970000,5210000,5460000,5710000,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,74.0,100.0,62,90,45,10,43,83,89,84,56,43,13,6,39,11,31,82,85,42,46,88,91,75,79,19,19,50,54,41,45,95,95,54,57,47,51,89,91,78,81,48,51,65,68,80,83,69,71,22.2,4.8,5.9,1.7,0.8,3.6,0.5,0.88,0.416);
INSERT INTO [Players_Pre] VALUES (342,'Trevor','Iverridge',27,2,26,80,214,'6-8','Yarfield State',1,13,0,0,1,9,0,4,0,4,2650000,2780000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,63.0,100.0,88,78,65,34,28,13,12,16,13,74,9,4,47,12,28,65,67,37,40,59,62,67,71,15,15,48,52,37,40,85,85,50,54,43,47,82,86,64,68,39,42,60,64,73,76,57,60,11.7,2.5,3.4,0.6,0.4,2.1,0.437,0.818,0.394);
INSERT INTO [Players_Pre] VALUES (343,'Cenak','Demdag',27,2,28,77,213,'6-5','Turkey',18,6,0,0,2,9,0,6,1,4,1170000,1220000,1280000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,62.0,100.0,98,92,60,75,84,82,40,92,75,69,15,6,39,11,29,51,51,32,32,52,52,53,53,10,10,41,41,34,34,81,81,46,46,37,37,68,68,61,61,36,36,47,47,63,63,45,45,6.0,1.6,1.2,0.3,0.2,1.1,0.394,0.682,0.355);
INSERT INTO [Players_Pre] VALUES (344,'Greg','Martby',27,3,21,82,223,'6-10','Ravdale Tech',1,9,0,0,1,30,0,0,0,2,5760000,6040000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,1,95.0,100.0,65,82,80,35,42,31,31,18,60,31,8,7,46,17,22,89,97,55,66,82,91,80,89,24,24,60,70,40,50,94,94,59,67,45,56,83,94,75,85,56,67,65,76,86,94,68,80,24.6,7.2,6.0,1.4,1.3,3.8,0.507,0.813,0.413);
INSERT INTO [Players_Pre] VALUES (345,'Douglas','Saxer',27,3,31,77,229,'6-5','Harcliff Tech',1,26,0,0,1,30,0,10,0,3,2780000,2910000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,1,1,0,0,82.0,100.0,79,66,50,80,47,10,90,56,41,10,9,8,40,23,20,65,65,47,47,71,71,68,68,15,15,51,51,33,33,83,83,54,54,39,39,76,76,64,64,47,47,49,49,74,74,56,56,12.4,3.4,2.4,0.8,0.6,1.9,0.436,0.778,0.307);
INSERT INTO [Players_Pre] VALUES (346,'Dusek','Horar',27,3,31,82,219,'6-10','Slovenia',16,39,0,0,1,5,0,9,2,4,1140000,1190000,1250000,1310000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,65.0,100.0,67,91,70,32,21,42,79,63,56,58,9,6,44,23,18,51,51,39,39,54,54,59,59,14,14,46,46,30,30,77,77,50,50,37,37,69,69,52,52,45,45,41,41,55,55,49,49,4.6,1.6,0.9,0.4,0.3,0.9,0.404,0.697,0.276);
INSERT INTO [Players_Pre] VALUES (347,'Mario','Pennwell',27,4,29,82,239,'6-10','Northern Wilmore',1,22,0,0,2,28,0,7,0,7,6910000,7250000,7600000,7940000,8290000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,88.0,100.0,91,68,85,43,92,38,42,91,71,65,6,16,32,39,7,85,85,80,80,88,88,77,77,24,24,86,86,32,32,93,93,60,60,44,44,82,82,56,56,78,78,56,56,75,75,55,55,19.4,12.2,4.7,1.0,2.6,3.0,0.584,0.848,0.333);
INSERT INTO [Players_Pre] VALUES (348,'Julian','Nashfield',27,4,25,80,250,'6-8','Wesridge State',1,25,0,0,0,0,0,2,0,4,3480000,3650000,3820000,4000000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,72.0,100.0,57,65,44,8,85,85,62,74,62,23,8,16,26,41,9,78,82,68,73,68,73,67,71,15,15,67,71,25,29,86,86,58,64,38,42,73,79,50,56,72,77,51,57,63,67,48,52,9.5,5.8,2.2,0.5,1.3,1.6,0.532,0.759,0.26);
INSERT INTO [Players_Pre] VALUES (349,'Peter','Pennfield',27,4,28,83,245,'6-11','Southern Tamcliff',1,49,0,0,1,5,0,5,0,4,2360000,2470000,2590000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,72.0,100.0,85,84,95,76,56,50,55,39,70,21,9,12,33,37,9,68,68,55,55,58,58,56,56,16,16,65,65,20,20,82,82,55,55,35,35,65,65,43,43,58,58,47,47,65,65,41,41,5.0,3.1,0.9,0.3,0.4,0.9,0.493,0.632,0.176);
INSERT INTO [Players_Pre] VALUES (350,'Evan','Rowlridge',27,5,33,84,275,'7-0','Western Bramcliff',1,46,0,0,2,29,0,11,0,7,8010000,8410000,8810000,9210000,9610000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,80.0,100.0,51,94,53,8,36,12,38,93,48,88,5,23,13,54,5,82,82,87,87,81,81,80,80,23,23,95,95,20,20,91,91,62,62,36,36,69,69,49,49,90,90,47,47,78,78,48,48,21.5,15.0,2.7,0.8,2.9,2.7,0.625,0.676,0.196);
INSERT INTO [Players_Pre] VALUES (351,'Jesse','Wickby',27,5,30,86,258,'7-2','Fenmore University',1,42,0,0,0,0,0,8,0,7,4230000,4440000,4650000,4860000,5070000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,64.0,100.0,85,68,49,75,65,62,92,64,31,37,4,19,22,51,4,68,68,78,78,74,74,70,70,17,17,82,82,13,13,92,92,59,59,34,34,69,69,43,43,72,72,48,48,64,64,40,40,10.7,7.1,1.9,0.3,1.5,1.6,0.583,0.692,0.12);
INSERT INTO [Players_Pre] VALUES (352,'Sean','Stedridge',28,1,32,72,187,'6-0','Selfield College',1,4,0,0,2,24,0,11,0,4,6410000,6730000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,84.0,100.0,90,91,51,84,76,78,39,40,53,55,15,0,49,16,20,71,71,35,35,83,83,70,70,21,21,45,45,38,38,87,87,52,52,44,44,83,83,82,82,40,40,78,78,79,79,77,77,22.1,3.2,8.1,1.8,0.4,4.1,0.442,0.829,0.375);
INSERT INTO [Players_Pre] VALUES (353,'Jonah','Larkstead',28,1,29,72,193,'6-0','Central Dorstone',1,23,0,0,2,25,0,6,0,7,1810000,1900000,1990000,2080000,2170000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,87.0,100.0,55,79,43,66,32,23,40,89,59,50,9,0,48,18,25,62,62,32,32,58,58,60,60,13,13,40,40,31,31,79,79,49,49,38,38,76,76,70,70,34,34,65,65,58,58,61,61,8.2,1.9,4.0,0.8,0.1,2.0,0.399,0.739,0.287);
INSERT INTO [Players_Pre] VALUES (354,'Quincy','Grovick',28,2,21,78,225,'6-6','Yarwood University',1,24,0,0,1,6,0,0,0,3,6470000,6790000,7110000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,92.0,100.0,98,95,81,42,51,29,91,69,71,15,9,5,49,11,26,81,91,40,50,82,92,70,80,17,17,53,62,39,50,93,93,54,62,45,57,84,95,73,82,42,50,67,76,77,84,66,73,21.2,5.1,6.3,1.4,0.6,3.6,0.453,0.864,0.368);
INSERT INTO [Players_Pre] VALUES (355,'Junfeng','Wang',28,2,22,75,213,'6-3','China',6,20,0,0,1,1,0,1,4,1,2930000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,60.0,100.0,77,94,60,39,82,26,53,44,83,69,9,5,48,7,31,56,65,36,44,58,66,63,73,16,16,45,55,34,46,83,83,48,57,41,50,76,86,59,68,36,46,57,68,71,79,54,66,12.8,2.5,3.1,0.7,0.3,2.1,0.433,0.737,0.365);
INSERT INTO [Players_Pre] VALUES (356,'James','Ramswood',28,2,23,78,218,'6-6','Ravview College',1,12,0,0,1,17,0,1,0,4,1100000,1150000,1210000,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,99.0,100.0,65,87,79,52,44,76,64,83,63,41,12,6,47,8,27,58,67,34,42,55,62,51,58,12,12,38,46,32,38,80,80,48,55,39,47,72,80,57,67,36,45,49,58,57,65,47,56,4.8,1.0,1.3,0.4,0.2,1.0,0.415,0.7,0.291);
INSERT INTO [Players_Pre] VALUES (357,'Mickaut','Dubois',28,3,33,81,207,'6-9','France',8,40,0,0,0,0,0,11,3,5,6020000,6320000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,0,1,0,0,65.0,100.0,56,83,63,44,14,68,66,29,46,63,7,7,47,17,22,69,69,46,46,75,75,68,68,16,16,59,59,37,37,93,93,58,58,44,44,82,82,67,67,50,50,61,61,73,73,64,64,19.7,6.4,5.3,1.2,1.0,3.2,0.489,0.827,0.397);
INSERT INTO [Players_Pre] VALUES (358,'Jamal','Pennridge',28,3,29,82,204,'6-10','Northern Dorshire',1,22,0,0,2,2,0,8,0,3,3990000,4180000,4380000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,69.0,100.0,79,74,45,27,82,68,33,19,11,80,13,5,43,20,19,64,64,47,47,60,60,60,60,17,17,53,53,32,32,84,84,52,52,41,41,77,77,56,56,46,46,53,53,70,70,49,49,11.3,3.7,2.6,0.6,0.6,1.9,0.428,0.743,0.34);
INSERT INTO [Players_Pre] VALUES (359,'Ryan','Marters',28,3,21,77,231,'6-5','Southern Dorbrook',1,33,0,0,2,26,0,0,0,5,570000,590000,620000,650000,680000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,65.0,100.0,46,68,58,92,53,19,90,83,38,35,12,7,41,20,20,48,56,34,42,46,53,47,58,10,10,42,54,24,32,76,76,50,59,36,46,62,70,50,61,39,48,43,53,49,59,37,48,4.3,0.9,0.8,0.3,0.2,0.8,0.415,0.615,0.254);
INSERT INTO [Players_Pre] VALUES (360,'Wayne','Shelcott',28,4,23,82,254,'6-10','Southern Weswyn',1,55,0,0,0,0,0,1,0,1,5980000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,70.0,100.0,57,68,43,85,72,60,33,74,63,27,3,15,39,38,5,75,82,72,81,67,76,69,77,16,16,72,79,25,32,87,87,59,66,38,46,71,81,47,57,66,75,51,58,66,75,46,52,15.6,8.9,3.6,0.6,2.2,2.4,0.546,0.718,0.247);
INSERT INTO [Players_Pre] VALUES (361,'Ben','Vanders',28,4,29,80,255,'6-8','Ravview Tech',1,53,0,0,1,10,0,8,0,3,4650000,4880000,5110000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,66.0,100.0,47,93,64,10,37,43,62,33,34,85,7,17,31,37,8,61,61,67,67,73,73,66,66,18,18,75,75,19,19,85,85,57,57,39,39,72,72,49,49,67,67,46,46,61,61,48,48,8.6,6.3,1.7,0.4,1.2,1.4,0.538,0.709,0.199);
INSERT INTO [Players_Pre] VALUES (362,'Corey','Pennman',28,4,25,82,232,'6-10','Havleigh State',1,27,0,0,1,20,0,3,0,6,2890000,3030000,3170000,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,84.0,100.0,91,81,44,65,17,46,48,75,85,76,9,16,28,40,7,57,63,52,58,54,59,58,64,11,11,61,66,15,20,80,80,50,55,35,41,64,69,44,48,54,59,42,46,59,64,38,44,4.6,2.9,1.0,0.4,0.4,0.9,0.492,0.621,0.132);
INSERT INTO [Players_Pre] VALUES (363,'Gerald','Haler',28,5,34,81,246,'6-9','Ravview College',1,39,0,0,0,0,0,13,0,7,6630000,6960000,7290000,7620000,7950000,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,92.0,100.0,88,96,66,77,69,49,18,89,54,79,6,21,15,56,2,74,74,86,86,71,71,70,70,21,21,87,87,15,15,87,87,59,59,36,36,65,65,47,47,74,74,49,49,61,61,45,45,14.4,12.8,3.3,0.6,3.0,2.3,0.606,0.662,0.164);
INSERT INTO [Players_Pre] VALUES (364,'Felix','Halick',28,5,25,86,284,'7-2','Dalmore College',1,41,0,0,0,0,0,2,0,7,4390000,4600000,4820000,5040000,5260000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,1,1,70.0,100.0,84,93,56,75,76,42,86,29,71,78,5,19,19,52,5,71,76,73,79,72,77,65,70,14,14,75,80,9,14,82,82,57,63,32,37,57,62,39,44,71,75,39,43,62,68,38,42,10.0,6.6,1.5,0.3,1.4,1.5,0.553,0.599,0.11);
INSERT INTO [Players_Pre] VALUES (365,'Duane','Jaster',29,1,22,75,175,'6-3','Brymont College',1,4,0,0,0,0,0,0,0,5,5940000,6230000,6530000,6830000,7120000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,60.0,100.0,47,98,44,29,71,88,12,68,70,84,13,5,45,17,20,79,87,35,44,78,85,72,79,16,16,43,54,39,50,85,85,53,63,44,55,80,88,80,90,37,47,78,87,78,88,67,77,21.8,3.1,7.8,1.6,0.4,4.0,0.459,0.792,0.386);
INSERT INTO [Players_Pre] VALUES (366,'Reggie','Holliser',29,1,25,75,191,'6-3','Western Falwyn',1,2,0,0,2,1,0,4,0,4,2690000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,0,0,0,61.0,100.0,48,82,91,10,12,93,23,95,19,38,11,0,48,18,23,65,71,32,36,54,58,60,64,14,14,41,46,32,36,81,81,49,54,42,48,73,77,74,80,35,40,65,71,61,65,62,66,9.2,2.2,3.7,1.0,0.3,2.0,0.415,0.748,0.291);
INSERT INTO [Players_Pre] VALUES (367,'Jonunas','Kazauskas',29,2,22,77,218,'6-5','Lithuania',12,11,0,0,1,14,0,1,4,4,6990000,7330000,7680000,8030000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,80.0,100.0,48,96,81,92,81,38,89,47,25,23,15,5,43,9,28,79,86,40,48,80,88,72,84,19,19,48,60,39,50,88,88,52,60,47,55,80,92,77,85,42,52,60,70,82,90,67,77,24.3,4.2,4.9,1.3,0.7,3.5,0.459,0.803,0.369);
INSERT INTO [Players_Pre] VALUES (368,'Thomas','Vandfield',29,2,31,76,202,'6-4','Western Galcliff',1,10,0,0,1,23,0,8,0,7,3980000,4170000,4370000,4570000,4770000,0,0,0,0,0,0,0,0,0,3,0,0,0,1,1,1,0,0,77.0,100.0,55,74,81,20,23,44,42,64,36,25,9,4,45,13,29,69,69,36,36,69,69,61,61,15,15,45,45,38,38,83,83,52,52,41,41,77,77,62,62,39,39,60,60,73,73,56,56,11.8,2.1,3.0,0.8,0.2,2.0,0.454,0.775,0.375);
INSERT INTO [Players_Pre] VALUES (369,'Warren','Fitchby',29,2,32,75,220,'6-3','Southern Wesridge',1,7,0,0,2,15,0,9,0,4,1440000,1510000,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,0,0,0,67.0,100.0,96,72,63,28,82,21,16,62,30,46,15,1,46,12,26,60,60,33,33,50,50,53,53,12,12,40,40,34,34,79,79,47,47,42,42,77,77,61,61,33,33,50,50,58,58,48,48,4.1,0.8,1.4,0.4,0.1,1.0,0.432,0.792,0.337);
INSERT INTO [Players_Pre] VALUES (370,'Cedric','Fairman',29,3,31,82,210,'6-10','Fenview University',1,32,0,0,1,27,0,10,0,7,5410000,5680000,5950000,6220000,6490000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,0,0,72.0,100.0,99,80,61,71,11,22,41,36,90,19,7,11,43,22,17,79,79,51,51,83,83,69,69,21,21,62,62,35,35,90,90,55,55,44,44,79,79,64,64,50,50,55,55,72,72,56,56,19.1,7.1,4.1,1.0,1.1,2.9,0.502,0.785,0.379);
INSERT INTO [Players_Pre] VALUES (371,'Ian','Galeford',29,3,33,78,224,'6-6','Lorleigh State',1,15,0,0,1,14,0,12,0,4,3960000,4150000,4350000,4550000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,81.0,100.0,97,81,89,42,13,51,11,76,46,78,13,10,38,20,19,60,60,45,45,62,62,64,64,18,18,51,51,30,30,85,85,51,51,42,42,72,72,55,55,51,51,50,50,68,68,53,53,11.2,3.4,2.3,0.6,0.6,1.8,0.456,0.738,0.292);
INSERT INTO [Players_Pre] VALUES (372,'Harold','Dorrwell',29,3,22,77,222,'6-5','Eastern Cormont',1,17,0,0,1,18,0,1,0,2,880000,920000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,91.0,100.0,46,86,55,89,23,43,93,21,27,37,10,8,37,22,23,45,54,34,45,53,61,57,67,12,12,45,54,26,35,76,76,49,60,38,47,63,71,47,57,39,49,37,47,53,64,47,55,3.3,1.2,0.6,0.2,0.2,0.7,0.397,0.607,0.279);
INSERT INTO [Players_Pre] VALUES (373,'Paul','Saxer',29,4,34,83,226,'6-11','Selridge College',1,43,0,0,2,15,0,12,0,7,6260000,6570000,6880000,7190000,7510000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,99.0,100.0,79,67,54,43,41,15,43,70,24,94,7,11,37,40,5,72,72,66,66,77,77,71,71,19,19,74,74,28,28,90,90,57,57,38,38,76,76,49,49,68,68,49,49,67,67,48,48,16.8,10.3,3.4,0.9,2.0,2.5,0.511,0.777,0.283);
INSERT INTO [Players_Pre] VALUES (374,'David','Grovmore',29,4,28,82,223,'6-10','Southern Wesridge',1,35,0,0,0,0,0,6,0,5,5840000,6130000,6420000,0,0,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,1,1,1,90.0,100.0,87,87,77,29,63,75,24,72,24,48,3,15,39,40,3,59,59,67,67,59,59,60,60,18,18,74,74,19,19,85,85,55,55,39,39,70,70,49,49,59,59,43,43,66,66,41,41,9.6,6.4,1.8,0.3,1.3,1.5,0.532,0.688,0.164);
INSERT INTO [Players_Pre] VALUES (375,'Kevin','Vander',29,4,27,83,216,'6-11','Eastern Tamleigh',1,54,0,0,0,0,0,6,0,3,1750000,1830000,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,0,77.0,100.0,54,90,68,23,46,15,75,92,21,85,3,16,34,38,9,50,52,53,54,61,62,53,55,13,13,58,60,13,15,79,79,54,55,34,35,62,64,40,41,60,61,42,44,52,54,38,39,3.6,2.3,0.7,0.4,0.4,0.8,0.468,0.636,0.117);
INSERT INTO [Players_Pre] VALUES (376,'Cameron','Elmstead',29,5,23,83,261,'6-11','Northern Valhurst',1,52,0,0,1,14,0,2,0,1,9300000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,98.0,100.0,73,81,84,78,19,94,27,74,7,65,4,25,12,55,4,78,85,79,85,85,94,70,78,21,21,89,98,13,19,91,91,60,69,34,41,71,80,44,53,80,87,47,57,69,76,42,52,18.6,12.5,3.2,0.5,2.5,2.6,0.613,0.695,0.134);
INSERT INTO [Players_Pre] VALUES (377,'Ivan','Ashwood',29,5,31,82,248,'6-10','Southern Quardale',1,31,0,0,1,19,0,8,0,4,2920000,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,1,1,83.0,100.0,83,85,59,8,18,17,30,23,79,45,5,21,17,55,2,59,59,64,64,64,64,61,61,13,13,74,74,9,9,82,82,57,57,28,28,58,58,39,39,64,64,37,37,52,52,35,35,6.2,6.1,1.1,0.1,1.1,1.1,0.54,0.557,0.092);
INSERT INTO [Players_Pre] VALUES (378,'Nelson','Vicker',30,1,21,75,165,'6-3','Southern Quarwood',1,24,0,0,1,14,0,0,0,3,7540000,7910000,8290000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,76.0,100.0,81,96,60,21,62,37,85,27,37,87,9,5,43,18,25,89,98,34,42,85,95,80,90,24,24,50,60,39,51,95,95,53,63,44,54,85,92,89,97,39,49,89,99,83,94,70,81,23.3,3.7,9.6,1.5,0.3,4.6,0.458,0.852,0.394);
INSERT INTO [Players_Pre] VALUES (379,'Randall','Elmby',30,1,32,71,170,'5-11','Central Dorbrook',1,0,0,0,1,14,0,10,0,2,2370000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,0,0,0,0,95.0,100.0,79,79,90,34,52,27,92,79,49,73,13,0,43,18,26,56,56,33,33,56,56,62,62,13,13,38,38,31,31,86,86,49,49,42,42,79,79,70,70,37,37,66,66,65,65,56,56,9.5,1.4,3.8,0.6,0.3,2.0,0.405,0.813,0.331);
INSERT INTO [Players_Pre] VALUES (380,'Thanoas','Lykogiannis',30,2,32,77,214,'6-5','Greece',10,12,0,0,2,18,0,9,4,2,6230000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,1,1,1,0,0,71.0,100.0,74,77,70,92,47,70,35,81,38,95,11,6,44,10,29,74,74,41,41,74,74,73,73,19,19,49,49,39,39,88,88,55,55,49,49,86,86,81,81,46,46,64,64,82,82,72,72,23.7,4.2,5.9,1.6,0.6,3.7,0.495,0.889,0.362);
INSERT INTO [Players_Pre] VALUES (381,'Ian','Vandfield',30,2,29,78,221,'6-6','Northern Selstone',1,11,0,0,1,20,0,6,0,5,4480000,4700000,4920000,5150000,5370000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,66.0,100.0,89,83,55,14,48,34,79,64,88,66,9,2,52,10,27,68,68,36,36,66,66,70,70,17,17,47,47,39,39,86,86,51,51,45,45,80,80,77,77,43,43,62,62,81,81,62,62,15.4,2.8,3.6,1.0,0.3,2.4,0.466,0.787,0.391);
INSERT INTO [Players_Pre] VALUES (382,'Kaanan','Karlan',30,2,28,77,218,'6-5','Turkey',18,13,0,0,1,27,0,5,4,6,2150000,2250000,2360000,2470000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,0,0,87.0,100.0,87,84,55,85,8,34,36,34,28,21,14,2,47,8,29,56,56,33,33,60,60,56,56,13,13,44,44,36,36,83,83,47,47,41,41,76,76,66,66,37,37,52,52,68,68,57,57,6.5,1.2,1.1,0.5,0.1,1.1,0.432,0.774,0.353);
INSERT INTO [Players_Pre] VALUES (383,'Morgan','Brocklow',30,3,26,80,219,'6-8','Harcliff Tech',1,20,0,0,2,17,0,5,0,6,6820000,7160000,7500000,7840000,0,0,0,0,0,0,0,0,0,0,2,0,0,0,1,1,1,1,0,87.0,100.0,93,73,73,41,38,61,64,46,41,85,8,9,44,20,19,79,82,50,53,83,86,74,78,23,23,64,68,36,39,90,90,58,62,46,50,83,87,67,71,54,58,59,63,77,80,63,65,21.0,7.2,4.6,1.3,1.1,3.1,0.528,0.835,0.389);
INSERT INTO [Players_Pre] VALUES (384,'Tolgiz','Demdag',30,3,31,82,230,'6-10','Turkey',18,40,0,0,1,26,0,8,2,2,3010000,3160000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,66.0,100.0,52,75,67,88,48,56,85,80,65,22,9,8,43,17,23,68,68,46,46,71,71,65,65,13,13,50,50,30,30,81,81,54,54,40,40,70,70,57,57,51,51,50,50,69,69,51,51,11.4,3.5,2.1,0.7,0.6,1.7,0.449,0.67,0.3);
INSERT INTO [Players_Pre] VALUES (385,'Chad','Ramsley',30,3,26,78,204,'6-6','Cresmont State',1,19,0,0,1,3,0,4,0,7,2810000,2950000,3090000,3230000,3370000,0,0,0,0,0,0,0,0,0,2,0,0,0,0,1,1,0,0,64.0,100.0,52,67,60,51,41,43,35,47,13,79,13,11,34,23,19,67,70,44,47,65,68,59,62,15,15,54,57,30,33,84,84,52,55,39,42,67,71,56,59,44,47,52,55,65,69,45,48,5.8,1.8,1.4,0.2,0.3,1.1,0.441,0.649,0.271);
INSERT INTO [Players_Pre] VALUES (386,'Luther','Kirbson',30,4,25,83,228,'6-11','Pelfield State',1,45,0,0,0,0,0,3,0,4,7600000,7980000,8360000,8740000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,85.0,100.0,71,97,65,44,87,71,51,47,72,48,8,12,28,43,9,80,85,75,80,84,88,78,82,24,24,78,82,29,34,96,96,62,67,44,48,80,84,58,64,82,88,55,59,82,88,54,58,23.5,11.4,4.5,1.0,2.3,3.3,0.572,0.773,0.27);
INSERT INTO [Players_Pre] VALUES (387,'Landon','Craneworth',30,4,33,82,251,'6-10','Northern Corcliff',1,43,0,0,1,15,0,11,0,5,4050000,4250000,0,0,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,77.0,100.0,80,85,57,9,15,57,23,34,82,16,4,17,32,39,8,65,65,66,66,60,60,68,68,18,18,70,70,19,19,83,83,55,55,37,37,67,67,49,49,62,62,42,42,67,67,43,43,11.6,5.3,1.3,0.4,1.2,1.6,0.518,0.676,0.17);
INSERT INTO [Players_Pre] VALUES (388,'Russell','Morner',30,4,24,82,216,'6-10','Ashmont Tech',1,44,0,0,1,15,0,1,0,3,1480000,1550000,1620000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,90.0,100.0,76,94,46,55,40,37,91,53,64,40,6,13,39,38,4,57,63,56,63,48,54,49,56,12,12,60,67,11,19,81,81,50,57,36,41,64,71,39,47,59,67,37,43,50,56,35,42,3.6,2.1,0.7,0.1,0.5,0.8,0.471,0.61,0.102);
INSERT INTO [Players_Pre] VALUES (389,'Nathan','Newbworth',30,5,27,83,249,'6-11','Eastern Cresmont',1,47,0,0,1,2,0,5,0,7,7600000,7980000,8360000,8740000,0,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,1,1,1,79.0,100.0,95,73,75,7,79,52,21,11,71,23,1,24,15,55,5,80,81,86,87,78,80,73,75,20,20,89,91,16,18,89,89,63,65,37,38,73,75,46,47,87,89,51,53,68,70,43,45,17.2,13.6,3.7,0.6,2.8,2.6,0.639,0.706,0.151);
INSERT INTO [Players_Pre] VALUES (390,'Owen','Lowrridge',30,5,29,85,263,'7-1','Western Havridge',1,34,0,0,1,8,0,6,0,2,2540000,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,1,1,95.0,100.0,90,69,63,56,28,69,64,21,37,71,6,22,13,54,5,58,58,61,61,66,66,65,65,16,16,76,76,8,8,82,82,58,58,32,32,58,58,37,37,66,66,42,42,53,53,41,41,6.6,6.0,1.7,0.5,1.1,1.3,0.567,0.565,0.051);
INSERT INTO [Players_Pre] VALUES (391,'Ray','Calder',33,1,23,75,182,'6-3','Bramridge University',1,17,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,61.0,100.0,68,71,68,46,81,63,40,26,68,15,9,0,48,17,26,54,59,32,37,58,66,50,56,13,13,38,43,30,38,80,80,44,51,39,45,72,78,65,70,31,39,54,59,56,64,55,60,11.6,1.5,4.3,1.1,0.2,2.3,0.39,0.708,0.297);
INSERT INTO [Players_Pre] VALUES (392,'Marvin','Fairmore',33,1,23,74,178,'6-2','Oakfield University',1,14,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,62.0,100.0,91,68,89,47,18,54,55,24,46,16,14,0,46,15,25,46,54,30,36,49,56,46,53,9,9,36,41,25,31,74,74,44,50,34,41,67,73,59,66,32,40,56,62,48,54,45,51,9.2,1.8,4.1,0.6,0.1,2.1,0.344,0.664,0.258);
INSERT INTO [Players_Pre] VALUES (393,'Jesse','Quillley',33,2,21,76,214,'6-4','Central Holmont',1,11,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,92.0,100.0,52,92,63,93,93,65,84,34,68,12,10,1,56,7,26,40,50,31,41,40,50,49,61,6,6,35,46,28,38,77,77,44,52,35,44,67,75,53,62,31,43,38,46,53,63,42,54,11.4,1.4,1.7,0.7,0.2,1.6,0.354,0.653,0.264);
INSERT INTO [Players_Pre] VALUES (394,'Douglas','Nashson',33,2,27,79,222,'6-7','Southern Dorbrook',1,12,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,65.0,100.0,90,68,42,68,89,76,41,86,20,69,9,3,45,12,31,49,49,31,31,42,42,54,54,8,8,38,38,32,32,72,72,46,46,36,36,68,68,51,51,30,30,41,41,53,53,46,46,11.0,1.6,2.0,0.8,0.1,1.7,0.361,0.682,0.306);
INSERT INTO [Players_Pre] VALUES (395,'Barry','Brockwell',33,3,22,82,217,'6-10','Southern Dorbrook',1,7,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,64.0,100.0,59,72,46,56,88,85,71,85,43,46,11,11,39,19,20,43,50,38,46,40,48,54,60,7,7,44,53,26,33,76,76,47,53,35,42,62,69,47,55,41,48,40,47,49,56,40,46,8.6,3.7,1.8,0.4,0.4,1.4,0.418,0.601,0.235);
INSERT INTO [Players_Pre] VALUES (396,'Shane','Nashhart',33,3,23,78,220,'6-6','Havshire University',1,23,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,100.0,100.0,78,68,85,74,12,48,58,87,23,77,10,11,42,17,20,58,65,39,45,51,57,52,59,13,13,45,51,27,32,75,75,49,54,38,44,65,73,46,52,38,46,43,49,53,59,44,50,11.5,3.7,2.3,0.8,0.5,1.8,0.438,0.664,0.261);
INSERT INTO [Players_Pre] VALUES (397,'Calvin','Bramcott',33,4,26,83,219,'6-11','Central Dorbrook',1,35,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,85.0,100.0,73,89,83,87,62,15,78,92,65,24,6,13,29,43,9,50,52,52,54,48,50,50,52,12,12,59,61,14,16,76,76,52,54,34,36,63,65,39,41,53,55,37,39,49,51,41,43,10.1,6.9,1.7,0.6,1.2,1.5,0.446,0.636,0.144);
INSERT INTO [Players_Pre] VALUES (398,'Willis','Jaster',33,4,28,80,253,'6-8','Western Galcliff',1,45,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,88.0,100.0,95,67,79,51,39,86,61,51,70,21,8,15,31,39,7,46,46,46,46,48,48,45,45,8,8,50,50,5,5,75,75,48,48,30,30,55,55,38,38,46,46,33,33,50,50,34,34,9.9,4.6,0.9,0.4,0.8,1.3,0.439,0.56,0.023);
INSERT INTO [Players_Pre] VALUES (399,'Ross','Pennham',33,5,23,86,246,'7-2','Vermore College',1,46,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,63.0,100.0,58,80,78,89,31,60,28,14,11,29,4,25,20,51,0,40,47,55,61,51,58,46,52,8,8,65,70,6,13,74,74,51,57,27,32,52,57,33,39,60,68,32,39,45,51,31,37,7.0,7.6,0.3,0.3,1.3,0.9,0.511,0.521,0.0);
INSERT INTO [Players_Pre] VALUES (400,'Andre','Ashing',33,5,25,84,248,'7-0','Tamford College',1,32,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,88.0,100.0,47,73,92,92,41,44,46,71,68,23,3,23,19,55,0,40,43,45,48,45,49,46,50,8,8,63,66,2,5,73,73,51,55,26,29,49,52,31,34,55,58,34,37,40,44,32,35,5.7,7.5,1.1,0.4,0.8,1.0,0.506,0.463,0.0);
INSERT INTO [Players_Pre] VALUES (401,'Oliver','Hollisham',34,1,21,75,163,'6-3','Southern Quarwood',1,9,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,82.0,100.0,92,86,89,26,12,74,46,77,25,54,15,0,43,20,22,59,66,32,41,56,68,57,67,14,14,38,49,29,39,80,80,48,56,40,49,73,84,70,80,35,45,67,79,62,70,48,58,15.0,2.4,6.4,0.7,0.1,3.1,0.406,0.742,0.297);
INSERT INTO [Players_Pre] VALUES (402,'Jason','Ramswood',34,1,28,71,180,'5-11','Selmont College',1,19,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,100.0,100.0,58,97,77,45,7,37,92,37,49,84,14,0,46,20,20,40,40,30,30,40,40,45,45,7,7,34,34,28,28,72,72,43,43,35,35,66,66,55,55,31,31,57,57,47,47,43,43,7.7,0.8,4.4,0.6,0.2,2.0,0.377,0.659,0.252);
INSERT INTO [Players_Pre] VALUES (403,'Brent','Nashridge',34,2,25,76,200,'6-4','Eastern Lorview',1,8,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,79.0,100.0,95,88,94,94,77,84,68,25,23,52,12,2,51,8,27,40,44,30,34,40,43,47,51,7,7,35,39,29,32,72,72,45,48,35,39,65,68,50,54,33,36,41,44,49,52,41,44,8.8,1.2,1.8,0.7,0.0,1.5,0.363,0.657,0.275);
INSERT INTO [Players_Pre] VALUES (404,'Greg','Prytstead',34,2,22,74,222,'6-2','Northern Dorbrook',1,23,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,95.0,100.0,46,65,78,72,19,16,46,19,59,12,11,0,47,12,30,50,57,30,39,47,56,52,61,6,6,35,44,29,39,73,73,47,55,35,43,70,78,58,64,30,39,41,49,52,61,38,48,9.5,0.8,2.2,0.4,0.1,1.6,0.351,0.672,0.266);
INSERT INTO [Players_Pre] VALUES (405,'Cameron','Pellner',34,3,24,81,227,'6-9','Central Selshire',1,27,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,67.0,100.0,89,98,57,78,18,40,67,17,22,84,9,11,44,18,18,47,52,32,37,49,54,48,54,10,10,42,46,26,32,73,73,48,53,33,38,61,65,42,47,36,41,37,42,46,51,36,40,8.8,3.3,1.1,0.5,0.1,1.3,0.379,0.614,0.286);
INSERT INTO [Players_Pre] VALUES (406,'Joel','Craneworth',34,3,28,80,229,'6-8','Havridge University',1,13,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,81.0,100.0,46,98,53,68,6,75,11,62,84,79,7,11,41,18,23,50,50,35,35,50,50,46,46,8,8,41,41,26,26,75,75,47,47,36,36,67,67,44,44,35,35,39,39,55,55,36,36,12.6,2.7,1.5,0.4,0.4,1.7,0.418,0.687,0.243);
INSERT INTO [Players_Pre] VALUES (407,'Perry','Lowrford',34,4,28,80,232,'6-8','Southern Havmore',1,45,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,93.0,100.0,93,76,82,79,10,19,11,39,24,65,3,15,37,40,5,54,54,57,57,57,57,59,59,12,12,58,58,17,17,78,78,54,54,36,36,61,61,44,44,56,56,43,43,48,48,38,38,8.6,6.2,2.4,0.4,1.5,1.6,0.503,0.629,0.165);
INSERT INTO [Players_Pre] VALUES (408,'Alvin','Rowlridge',34,4,22,82,227,'6-10','Eastern Belford',1,31,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,67.0,100.0,71,87,75,49,42,44,12,83,6,88,4,13,36,39,8,48,58,47,54,44,50,49,58,8,8,50,58,6,13,75,75,50,60,30,38,55,65,33,41,45,54,33,41,48,54,32,40,8.8,5.0,1.0,0.2,1.0,1.3,0.437,0.552,0.056);
INSERT INTO [Players_Pre] VALUES (409,'Troy','Wicker',34,5,24,84,264,'7-0','Eastern Tamford',1,51,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,84.0,100.0,70,98,65,16,91,33,64,37,52,74,1,24,18,52,5,51,56,65,70,58,62,59,63,8,8,71,76,6,12,79,79,52,56,28,33,58,62,37,42,66,70,38,44,54,59,37,41,11.8,8.8,1.4,0.3,1.9,1.6,0.521,0.597,0.059);
INSERT INTO [Players_Pre] VALUES (410,'Ryan','Kendwood',34,5,21,81,284,'6-9','Glenhurst College',1,53,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,93.0,100.0,84,79,59,18,29,21,36,79,65,41,7,21,19,53,0,46,57,52,64,55,63,56,64,9,9,67,76,5,16,77,77,52,63,29,36,55,66,34,44,63,74,39,47,46,54,35,43,8.2,8.8,1.5,0.3,1.1,1.3,0.511,0.554,0.0);
INSERT INTO [Players_Pre] VALUES (411,'Carl','Morton',35,1,28,72,164,'6-0','Eastern Eldermore',1,11,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,82.0,100.0,83,72,91,9,10,87,79,35,68,46,10,0,49,17,24,50,50,30,30,45,45,45,45,7,7,35,35,29,29,72,72,42,42,37,37,69,69,56,56,31,31,54,54,48,48,40,40,9.3,1.8,4.0,0.5,0.0,2.0,0.367,0.665,0.268);
INSERT INTO [Players_Pre] VALUES (412,'Alvin','Pellland',35,1,27,73,157,'6-1','Southern Lormore',1,16,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,64.0,100.0,96,94,72,75,30,23,17,95,9,58,11,0,44,19,26,50,50,31,31,51,51,51,51,8,8,36,36,30,30,76,76,44,44,35,35,72,72,58,58,33,33,58,58,49,49,48,48,10.1,1.2,4.9,0.9,0.1,2.3,0.365,0.695,0.296);
INSERT INTO [Players_Pre] VALUES (413,'Russell','Vanders',35,2,25,74,219,'6-2','Northern Wilmore',1,19,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,98.0,100.0,72,66,42,32,20,60,49,43,47,89,15,0,53,7,25,53,55,34,37,46,50,55,59,10,10,42,45,31,35,80,80,47,51,39,42,68,72,58,61,34,36,50,54,62,66,45,48,15.5,3.1,3.4,0.6,0.3,2.4,0.374,0.701,0.298);
INSERT INTO [Players_Pre] VALUES (414,'Alvin','Ulmwick',35,2,27,80,192,'6-8','Eastern Harcliff',1,21,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,64.0,100.0,45,74,62,41,92,66,72,15,77,81,14,6,42,10,28,46,46,32,32,44,44,49,49,8,8,38,38,28,28,76,76,44,44,35,35,70,70,48,48,31,31,42,42,52,52,38,38,9.6,1.8,2.3,0.5,0.2,1.6,0.359,0.722,0.308);
INSERT INTO [Players_Pre] VALUES (415,'Alvin','Craneworth',35,3,27,81,225,'6-9','Dalmont College',1,12,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,71.0,100.0,69,99,46,15,69,24,59,87,49,88,13,8,38,20,21,40,40,32,32,41,41,46,46,6,6,42,42,22,22,75,75,48,48,33,33,60,60,43,43,35,35,36,36,46,46,36,36,7.3,2.9,1.5,0.5,0.2,1.3,0.399,0.598,0.205);
INSERT INTO [Players_Pre] VALUES (416,'Dennis','Ashcott',35,3,22,77,200,'6-5','Ashmont State',1,9,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,86.0,100.0,79,83,66,38,90,84,44,44,72,14,9,10,41,18,22,40,47,35,42,40,47,45,54,6,6,40,49,22,31,72,72,46,55,35,43,60,69,43,50,35,42,40,50,49,59,36,42,9.9,2.8,1.9,0.3,0.3,1.6,0.384,0.581,0.195);
INSERT INTO [Players_Pre] VALUES (417,'Vince','Dunham',35,4,28,81,234,'6-9','Eastern Tamford',1,28,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,71.0,100.0,59,84,45,94,13,11,25,47,19,21,9,17,30,38,6,61,61,48,48,49,49,52,52,12,12,60,60,10,10,79,79,51,51,35,35,66,66,43,43,50,50,38,38,56,56,38,38,11.5,6.2,1.4,0.4,0.9,1.6,0.482,0.667,0.113);
INSERT INTO [Players_Pre] VALUES (418,'Ethan','Hasker',35,4,22,81,230,'6-9','Northern Yarcliff',1,52,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,86.0,100.0,72,95,69,70,34,56,82,59,30,57,7,14,37,37,5,54,61,51,60,56,64,53,63,9,9,60,66,8,16,80,80,51,58,32,40,60,67,41,49,49,57,37,44,45,51,35,43,6.5,6.8,1.3,0.3,1.1,1.1,0.437,0.6,0.052);
INSERT INTO [Players_Pre] VALUES (419,'Dylan','Hasker',35,5,26,86,250,'7-2','Southern Dorbrook',1,55,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,65.0,100.0,83,84,76,26,46,66,88,55,31,70,7,20,19,54,0,50,52,53,55,56,58,49,50,9,9,67,69,4,6,81,81,52,54,26,28,51,53,37,39,59,60,34,35,48,49,35,37,9.4,8.1,0.9,0.2,1.3,1.3,0.535,0.529,0.0);
INSERT INTO [Players_Pre] VALUES (420,'Stefan','Fennhart',35,5,26,86,275,'7-2','Dormont State',1,42,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,95.0,100.0,54,97,48,27,78,45,32,72,40,48,5,23,16,55,1,51,53,55,56,44,45,56,57,7,7,67,69,4,5,77,77,53,55,29,31,52,54,35,36,55,56,37,39,42,43,34,35,6.3,8.0,1.1,0.3,1.3,1.1,0.523,0.521,0.067);
INSERT INTO [Players_Pre] VALUES (421,'Ralph','Haler',36,1,22,72,174,'6-0','Western Harleigh',1,16,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,63.0,100.0,70,72,40,27,32,41,78,40,8,52,10,0,51,18,21,56,65,32,39,52,60,49,57,7,7,37,46,30,39,79,79,47,56,35,43,67,75,69,75,33,40,64,72,56,65,52,59,12.6,2.2,5.5,0.9,0.2,2.7,0.354,0.694,0.329);
INSERT INTO [Players_Pre] VALUES (422,'Cedric','Haskby',36,1,28,72,157,'6-0','Central Dorstone',1,17,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,95,98,77,86,54,87,59,16,62,84,13,0,46,19,22,48,48,30,30,41,41,45,45,9,9,33,33,25,25,73,73,43,43,34,34,66,66,56,56,30,30,50,50,46,46,40,40,7.7,1.2,3.3,0.4,0.0,1.7,0.35,0.644,0.242);
INSERT INTO [Players_Pre] VALUES (423,'Trevor','Fairman',36,2,23,79,198,'6-7','Southern Wildale',1,5,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,64.0,100.0,86,81,83,50,69,89,75,34,39,16,10,2,47,12,29,42,49,31,36,43,50,45,51,6,6,37,43,30,35,76,76,44,49,37,43,66,72,52,57,31,38,44,51,57,64,46,52,12.3,1.6,2.3,0.6,0.1,1.9,0.366,0.685,0.3);
INSERT INTO [Players_Pre] VALUES (424,'Marcus','Haskworth',36,2,22,77,211,'6-5','Yarfield State',1,12,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,84.0,100.0,93,65,59,41,95,45,81,85,21,22,14,6,45,8,27,40,47,30,39,47,54,45,53,6,6,35,41,28,36,73,73,44,51,38,45,69,79,52,59,31,39,45,55,48,57,45,52,8.5,1.5,2.4,0.5,0.2,1.6,0.377,0.662,0.281);
INSERT INTO [Players_Pre] VALUES (425,'Xavier','Brocklow',36,3,21,77,217,'6-5','Wesridge State',1,7,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,98.0,100.0,52,83,66,73,28,24,81,54,82,87,12,5,47,19,17,47,56,32,42,40,50,45,54,6,6,40,51,23,34,72,72,46,55,33,42,63,72,42,53,35,47,37,47,50,60,41,50,9.2,2.6,1.5,0.7,0.2,1.4,0.379,0.608,0.237);
INSERT INTO [Players_Pre] VALUES (426,'Logan','Whiting',36,3,28,82,201,'6-10','Northern Dalmont',1,31,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,73.0,100.0,81,88,95,45,37,59,35,15,21,11,8,8,44,21,19,55,55,37,37,52,52,59,59,11,11,46,46,25,25,78,78,49,49,36,36,66,66,53,53,38,38,40,40,58,58,46,46,12.2,3.7,2.0,0.9,0.4,1.8,0.395,0.675,0.251);
INSERT INTO [Players_Pre] VALUES (427,'Elijah','Fitchham',36,4,26,81,239,'6-9','Western Wilridge',1,30,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,60.0,100.0,60,82,43,92,16,47,24,75,14,19,7,11,31,42,9,40,42,40,42,45,46,45,46,9,9,56,57,5,6,73,73,49,50,31,32,57,58,34,35,48,50,32,34,43,45,37,38,7.4,5.9,0.8,0.3,0.5,1.1,0.403,0.589,0.053);
INSERT INTO [Players_Pre] VALUES (428,'Ivan','Carrmore',36,4,23,83,250,'6-11','Lorleigh State',1,43,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,80.0,100.0,50,72,69,59,68,47,38,65,8,31,7,15,29,41,8,47,54,45,50,44,49,54,61,9,9,58,64,12,18,76,76,50,56,33,41,57,62,34,41,50,56,36,42,42,47,37,45,6.0,5.8,1.0,0.4,0.8,1.0,0.453,0.57,0.118);
INSERT INTO [Players_Pre] VALUES (429,'Roland','Grovford',36,5,23,82,258,'6-10','Central Havmont',1,45,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,86.0,100.0,91,78,95,53,28,33,80,89,30,80,5,21,14,57,3,53,59,57,64,53,59,53,60,10,10,55,63,2,9,72,72,51,59,26,33,47,55,34,39,54,59,31,37,40,48,33,38,5.6,5.9,0.7,0.4,1.5,0.9,0.502,0.442,0.004);
INSERT INTO [Players_Pre] VALUES (430,'Jerome','Pennridge',36,5,22,85,278,'7-1','Selbrook State',1,50,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,74.0,100.0,45,90,75,81,6,79,89,42,26,29,7,22,16,54,1,41,50,57,63,44,51,54,61,6,6,63,70,3,11,74,74,51,57,23,33,52,60,35,41,51,58,35,43,46,53,30,37,8.6,6.9,1.0,0.1,1.4,1.2,0.502,0.531,0.057);
INSERT INTO [Players_Pre] VALUES (431,'Austin','Linder',37,1,22,77,187,'6-5','Creshurst College',1,18,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,89.0,100.0,76,84,93,91,6,64,79,47,59,95,13,0,49,17,21,45,52,31,37,50,59,56,64,11,11,35,43,31,38,80,80,43,52,37,46,72,81,58,67,31,37,53,60,52,59,45,53,10.8,0.9,4.2,0.8,0.2,2.2,0.387,0.707,0.326);
INSERT INTO [Players_Pre] VALUES (432,'Kenneth','Hollisham',37,1,26,76,165,'6-4','Central Harview',1,15,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,82.0,100.0,70,90,46,45,91,72,73,33,23,16,10,3,43,21,23,54,55,32,33,51,53,56,58,7,7,38,39,29,31,77,77,46,47,37,39,70,72,68,70,34,36,60,61,52,53,45,46,10.4,1.6,4.8,0.8,0.3,2.3,0.405,0.724,0.265);
INSERT INTO [Players_Pre] VALUES (433,'Cody','Martton',37,2,21,80,192,'6-8','Eastern Harcliff',1,6,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,86.0,100.0,78,83,68,45,27,88,24,80,60,38,12,6,44,11,27,53,63,33,41,44,51,51,62,11,11,40,51,32,44,72,72,46,54,37,46,71,81,54,61,32,40,41,50,52,60,47,56,9.6,2.5,2.1,0.7,0.3,1.6,0.381,0.729,0.334);
INSERT INTO [Players_Pre] VALUES (434,'Alvin','Blayman',37,2,22,79,219,'6-7','Falford Tech',1,8,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,62.0,100.0,45,96,85,87,95,40,59,75,50,57,13,3,46,13,25,44,53,30,38,46,55,49,59,7,7,39,47,32,41,77,77,44,51,39,46,71,78,49,56,31,40,48,55,53,59,46,52,11.6,1.7,3.4,0.8,0.2,2.1,0.378,0.719,0.33);
INSERT INTO [Players_Pre] VALUES (435,'Thomas','Stedwell',37,3,28,82,228,'6-10','Northern Dalmont',1,31,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,75.0,100.0,69,65,57,36,83,92,93,53,19,39,11,11,42,17,19,55,55,37,37,40,40,55,55,7,7,43,43,23,23,72,72,49,49,35,35,65,65,52,52,37,37,39,39,58,58,39,39,13.7,2.6,1.7,0.6,0.4,1.8,0.415,0.666,0.208);
INSERT INTO [Players_Pre] VALUES (436,'Albert','Blayman',37,3,24,79,229,'6-7','Northern Belhaven',1,37,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,76.0,100.0,92,68,77,80,93,64,14,76,24,95,12,8,39,19,22,52,56,40,44,53,59,52,56,13,13,45,50,26,31,80,80,48,54,39,45,68,74,51,55,41,46,48,52,53,57,40,44,9.9,4.0,3.3,0.5,0.5,1.9,0.409,0.665,0.254);
INSERT INTO [Players_Pre] VALUES (437,'Ivan','Oswton',37,4,27,81,249,'6-9','Central Havcliff',1,38,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,64.0,100.0,87,82,75,66,75,89,51,72,38,86,6,12,36,41,5,40,40,42,42,44,44,47,47,8,8,50,50,7,7,72,72,49,49,31,31,56,56,33,33,47,47,32,32,42,42,32,32,5.5,5.2,0.8,0.4,0.6,0.9,0.411,0.541,0.049);
INSERT INTO [Players_Pre] VALUES (438,'Glenn','Pennridge',37,4,22,81,253,'6-9','Falview University',1,46,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,71.0,100.0,73,82,66,20,47,93,64,15,22,54,5,13,33,40,9,43,51,42,51,40,49,50,59,6,6,59,66,7,14,77,77,50,57,33,43,62,69,36,43,45,52,33,42,46,53,38,47,7.9,6.5,0.9,0.4,0.7,1.2,0.443,0.597,0.041);
INSERT INTO [Players_Pre] VALUES (439,'Jamal','Brocklow',37,5,26,84,260,'7-0','Eastern Lanford',1,35,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,62.0,100.0,92,87,95,63,12,31,38,11,20,92,6,20,17,55,2,45,47,55,56,50,51,56,58,10,10,58,60,2,4,74,74,52,54,26,27,54,56,34,36,63,64,36,38,47,49,34,36,8.6,7.0,1.1,0.2,1.4,1.3,0.487,0.528,0.023);
INSERT INTO [Players_Pre] VALUES (440,'Glenn','Saxmore',37,5,24,85,264,'7-1','Selbrook State',1,40,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,82.0,100.0,91,90,48,91,12,12,85,58,84,54,4,24,15,55,2,40,44,50,56,46,50,45,49,7,7,55,59,3,8,73,73,50,54,23,29,51,56,30,34,50,55,30,35,48,54,34,39,9.5,5.4,0.4,0.4,1.0,1.2,0.489,0.528,0.06);
INSERT INTO [Players_Pre] VALUES (441,'Earl','Jaster',38,1,25,74,174,'6-2','Selfield Tech',1,24,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,66.0,100.0,78,92,74,94,84,45,82,61,8,52,10,0,46,19,25,48,50,30,34,40,43,45,48,6,6,32,36,27,30,72,72,44,48,34,37,65,68,55,59,30,33,50,52,45,48,41,44,6.4,0.5,3.4,0.5,0.1,1.7,0.328,0.634,0.251);
INSERT INTO [Players_Pre] VALUES (442,'Andrew','Ramsers',38,1,27,77,176,'6-5','Quarshire University',1,18,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,91,69,76,61,32,12,17,42,32,31,13,3,41,20,23,46,46,31,31,50,50,45,45,9,9,32,32,28,28,72,72,44,44,35,35,66,66,55,55,32,32,53,53,49,49,43,43,8.8,1.1,3.7,0.7,0.2,1.9,0.379,0.655,0.287);
INSERT INTO [Players_Pre] VALUES (443,'Barry','Vandson',38,2,27,80,224,'6-8','Galcliff Tech',1,17,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,74.0,100.0,91,81,59,22,23,94,73,83,65,45,13,3,45,12,27,58,58,34,34,58,58,58,58,13,13,41,41,31,31,75,75,46,46,41,41,73,73,55,55,34,34,46,46,60,60,47,47,13.2,2.7,2.6,0.9,0.4,2.0,0.389,0.724,0.329);
INSERT INTO [Players_Pre] VALUES (444,'Omar','Fairmore',38,2,24,80,211,'6-8','Western Norwood',1,8,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,84.0,100.0,93,77,73,79,29,45,21,71,65,41,9,7,49,10,25,54,59,33,38,46,50,46,50,10,10,36,40,29,33,78,78,46,51,39,43,70,76,51,57,36,41,45,51,53,58,41,47,10.5,2.0,2.7,0.5,0.2,1.8,0.403,0.67,0.273);
INSERT INTO [Players_Pre] VALUES (445,'Gary','Fairlow',38,3,21,81,226,'6-9','Central Bramridge',1,44,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,80.0,100.0,81,95,61,89,16,35,44,85,9,19,12,7,35,23,23,40,49,35,45,43,53,51,60,6,6,45,53,24,35,72,72,48,58,33,44,60,68,45,55,35,45,35,45,47,55,36,45,8.7,3.3,0.9,0.4,0.4,1.2,0.362,0.617,0.231);
INSERT INTO [Players_Pre] VALUES (446,'Albert','Dunham',38,3,27,77,227,'6-5','Northern Wesridge',1,35,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,87.0,100.0,45,95,91,38,22,72,60,24,28,37,7,7,43,21,22,43,43,36,36,41,41,53,53,8,8,42,42,27,27,79,79,48,48,37,37,65,65,47,47,36,36,44,44,51,51,38,38,10.4,3.0,2.6,0.6,0.4,1.8,0.418,0.674,0.254);
INSERT INTO [Players_Pre] VALUES (447,'Ralph','Dunton',38,4,27,80,246,'6-8','Glenford University',1,31,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,92.0,100.0,83,70,50,38,20,69,79,86,23,54,5,11,38,37,9,54,54,52,52,51,51,53,53,13,13,61,61,11,11,76,76,53,53,32,32,58,58,41,41,54,54,36,36,55,55,35,35,11.3,7.3,1.4,0.4,1.3,1.6,0.415,0.568,0.108);
INSERT INTO [Players_Pre] VALUES (448,'Scott','Vandwick',38,4,23,83,230,'6-11','Cordale Tech',1,27,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,62.0,100.0,92,76,76,81,17,43,58,13,8,15,8,13,35,38,6,40,47,52,58,48,56,50,57,10,10,55,62,10,17,77,77,48,53,33,40,63,70,36,43,45,51,33,41,49,56,32,37,9.7,5.1,1.0,0.1,1.2,1.3,0.456,0.62,0.097);
INSERT INTO [Players_Pre] VALUES (449,'Brian','Vanders',38,5,22,85,252,'7-1','Eldermore Tech',1,49,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,87.0,100.0,88,75,68,22,30,24,15,51,35,53,2,25,20,53,0,55,64,55,64,57,67,51,61,14,14,65,72,7,16,79,79,55,64,29,36,57,65,34,44,63,72,34,43,49,56,38,46,9.7,7.6,1.1,0.3,1.3,1.4,0.573,0.59,0.0);
INSERT INTO [Players_Pre] VALUES (450,'Isaiah','Fennhart',38,5,24,84,279,'7-0','Belford College',1,43,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,85.0,100.0,75,92,60,65,36,93,79,71,51,72,1,22,21,54,2,49,54,51,56,40,45,46,51,9,9,55,59,1,5,72,72,53,58,25,30,47,52,30,34,50,55,34,38,43,47,32,36,7.3,5.3,1.1,0.3,1.2,1.2,0.491,0.49,0.0);
INSERT INTO [Players_Pre] VALUES (451,'Russell','Pennlow',39,1,22,71,166,'5-11','Southern Glenshire',1,12,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,65.0,100.0,54,81,55,88,39,89,54,94,40,80,14,0,50,15,21,58,66,32,41,46,54,56,64,10,10,37,47,27,34,77,77,47,55,38,46,73,82,69,76,31,40,56,63,50,60,50,58,9.3,1.3,4.4,1.0,0.2,2.1,0.371,0.756,0.283);
INSERT INTO [Players_Pre] VALUES (452,'Brian','Vickman',39,1,21,77,168,'6-5','Southern Dorbrook',1,23,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,74.0,100.0,58,88,40,81,58,49,71,57,52,20,14,2,45,15,24,47,57,31,42,46,57,54,65,11,11,34,44,29,41,80,80,46,57,36,46,74,84,62,72,33,44,62,71,55,63,51,59,11.0,1.4,5.1,1.0,0.2,2.5,0.393,0.758,0.274);
INSERT INTO [Players_Pre] VALUES (453,'Carl','Ashwick',39,2,28,77,197,'6-5','Western Holmont',1,4,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,72.0,100.0,78,99,41,72,7,65,41,77,38,78,15,7,35,12,31,61,61,35,35,61,61,54,54,14,14,38,38,32,32,81,81,46,46,41,41,73,73,60,60,34,34,43,43,63,63,43,43,15.3,2.5,2.5,0.6,0.3,2.1,0.423,0.723,0.322);
INSERT INTO [Players_Pre] VALUES (454,'Tyrone','Trebridge',39,2,27,75,194,'6-3','Central Wesview',1,22,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,71.0,100.0,54,90,56,39,56,58,47,38,26,31,14,3,45,7,31,42,42,30,30,42,42,47,47,9,9,35,35,29,29,72,72,46,46,35,35,66,66,54,54,33,33,39,39,49,49,38,38,8.4,1.5,1.5,0.4,0.1,1.3,0.354,0.661,0.276);
INSERT INTO [Players_Pre] VALUES (455,'Alvin','Caldwood',39,3,23,78,199,'6-6','Central Fenmore',1,6,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,100.0,100.0,93,85,61,17,90,56,86,26,21,46,12,6,40,19,23,59,66,40,46,49,55,51,56,10,10,49,54,25,32,78,78,51,57,36,41,67,72,56,61,40,47,41,46,58,64,45,50,13.5,4.5,1.9,0.6,0.7,1.9,0.38,0.695,0.265);
INSERT INTO [Players_Pre] VALUES (456,'Andrew','Prytwick',39,3,25,80,199,'6-8','Western Melwyn',1,15,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,97.0,100.0,58,93,93,72,37,14,32,23,63,48,8,11,41,19,21,44,47,37,40,50,53,53,57,8,8,43,46,24,27,75,75,50,53,36,39,64,68,52,55,43,46,47,50,59,62,40,43,14.3,3.0,3.2,0.4,0.5,2.2,0.421,0.66,0.245);
INSERT INTO [Players_Pre] VALUES (457,'Dwayne','Blayman',39,4,28,80,223,'6-8','Lanshire State',1,26,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,60.0,100.0,53,66,61,45,51,46,95,49,36,41,7,13,35,42,3,51,51,51,51,43,43,54,54,10,10,51,51,9,9,78,78,49,49,32,32,57,57,39,39,52,52,35,35,45,45,34,34,6.8,4.8,1.3,0.3,1.1,1.2,0.457,0.566,0.067);
INSERT INTO [Players_Pre] VALUES (458,'Earl','Pennfield',39,4,21,83,239,'6-11','Southern Quarwood',1,49,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,60.0,100.0,75,87,56,38,62,70,63,53,37,63,9,14,30,43,4,47,55,40,50,48,58,45,56,8,8,57,65,5,13,72,72,49,56,31,43,55,65,33,44,45,56,32,41,45,52,32,41,6.9,5.6,0.5,0.3,0.7,1.0,0.45,0.554,0.07);
INSERT INTO [Players_Pre] VALUES (459,'Percy','Morton',39,5,21,86,272,'7-2','Western Yarwood',1,34,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,75.0,100.0,70,74,49,90,59,57,41,34,73,40,6,22,19,53,0,42,54,49,61,49,59,51,59,7,7,62,69,1,8,74,74,54,62,27,37,45,54,32,40,59,68,30,41,40,47,30,42,5.1,7.8,0.6,0.1,1.0,0.9,0.517,0.459,0.0);
INSERT INTO [Players_Pre] VALUES (460,'Chad','Ulmridge',39,5,23,83,252,'6-11','Northern Dorbrook',1,53,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,77.0,100.0,50,94,65,47,48,87,85,52,8,90,7,23,16,51,3,48,55,54,60,42,49,51,58,7,7,55,61,6,13,78,78,51,56,24,31,45,50,34,42,55,61,33,41,48,53,30,37,9.1,6.3,1.0,0.1,1.2,1.3,0.502,0.44,0.08);
INSERT INTO [Players_Pre] VALUES (461,'Scott','Dunwell',40,1,28,76,189,'6-4','Cresstone Tech',1,8,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,71.0,100.0,54,93,48,59,43,13,62,55,42,71,13,4,40,19,24,50,50,32,32,45,45,52,52,10,10,38,38,27,27,77,77,47,47,36,36,74,74,69,69,32,32,65,65,57,57,48,48,12.8,1.6,6.0,0.9,0.2,2.8,0.377,0.714,0.278);
INSERT INTO [Players_Pre] VALUES (462,'Ben','Blayer',40,1,28,73,184,'6-1','Ravview College',1,6,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,93.0,100.0,59,89,63,34,69,51,67,63,70,52,10,0,51,18,21,43,43,31,31,51,51,52,52,10,10,33,33,28,28,77,77,47,47,39,39,71,71,69,69,32,32,58,58,53,53,47,47,9.9,0.8,4.4,0.9,0.1,2.2,0.387,0.714,0.264);
INSERT INTO [Players_Pre] VALUES (463,'Mitchell','Bramwell',40,2,25,74,220,'6-2','Central Bramridge',1,4,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,87.0,100.0,77,67,84,44,6,35,90,42,41,47,15,0,52,8,25,52,54,31,35,40,43,45,49,6,6,40,43,28,32,78,78,45,48,36,39,71,74,57,61,31,34,39,42,49,52,41,44,8.4,2.1,1.5,0.4,0.2,1.3,0.349,0.684,0.254);
INSERT INTO [Players_Pre] VALUES (464,'Evan','Brockwell',40,2,25,79,196,'6-7','Northern Havcliff',1,3,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,80.0,100.0,46,73,93,23,92,83,52,41,55,39,14,3,49,8,26,46,50,33,37,58,62,59,62,9,9,41,44,33,37,82,82,48,52,40,43,70,73,59,63,36,40,42,45,58,61,52,55,12.7,3.0,1.9,1.0,0.3,1.8,0.393,0.705,0.334);
INSERT INTO [Players_Pre] VALUES (465,'Jesse','Ortfield',40,3,23,79,195,'6-7','Faldale State',1,17,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,75.0,100.0,90,70,74,77,74,32,67,92,63,65,12,8,44,17,19,43,49,32,38,40,48,45,52,8,8,41,48,23,28,73,73,48,56,33,39,60,68,46,53,35,41,35,41,46,54,37,45,8.2,2.2,1.3,0.3,0.2,1.3,0.379,0.628,0.249);
INSERT INTO [Players_Pre] VALUES (466,'Robert','Morridge',40,3,23,79,217,'6-7','Southern Torridge',1,28,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,68.0,100.0,99,80,45,72,5,79,26,49,15,48,11,9,46,17,17,44,51,32,38,41,46,48,53,8,8,40,45,22,29,73,73,46,53,35,40,62,70,42,49,39,44,35,41,48,53,38,44,8.4,2.8,1.0,0.5,0.3,1.2,0.37,0.628,0.218);
INSERT INTO [Players_Pre] VALUES (467,'Victor','Stedridge',40,4,27,82,243,'6-10','Northern Cresmont',1,24,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,70.0,100.0,70,76,72,6,15,40,41,90,79,73,3,12,42,37,6,45,45,50,50,56,56,51,51,11,11,55,55,14,14,79,79,52,52,35,35,62,62,40,40,57,57,35,35,49,49,37,37,9.2,6.4,1.2,0.4,1.2,1.3,0.458,0.642,0.144);
INSERT INTO [Players_Pre] VALUES (468,'Elijah','Fennman',40,4,27,81,219,'6-9','Central Selbrook',1,29,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,63.0,100.0,68,99,91,19,21,40,43,50,40,28,9,15,31,42,3,40,40,40,40,44,44,48,48,6,6,56,56,7,7,72,72,48,48,30,30,55,55,35,35,45,45,36,36,48,48,35,35,9.1,6.0,1.2,0.3,0.6,1.3,0.454,0.529,0.051);
INSERT INTO [Players_Pre] VALUES (469,'Noah','Prytland',40,5,23,83,261,'6-11','Western Lordale',1,40,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,71.0,100.0,47,76,81,36,39,38,38,84,82,18,1,19,23,56,1,45,52,61,69,55,63,49,54,12,12,69,75,3,10,76,76,51,57,29,35,56,63,34,41,57,63,38,46,49,56,33,38,8.2,8.3,1.8,0.2,1.7,1.4,0.502,0.533,0.007);
INSERT INTO [Players_Pre] VALUES (470,'Vince','Morridge',40,5,26,84,282,'7-0','Western Glenridge',1,31,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,83.0,100.0,81,84,93,12,21,31,78,94,81,55,7,24,12,57,0,51,53,64,66,58,60,51,53,8,8,67,69,8,10,78,78,54,55,26,27,53,54,37,38,63,65,38,39,45,47,36,38,7.4,8.2,1.6,0.3,1.8,1.3,0.556,0.516,0.0);
INSERT INTO [Players_Pre] VALUES (471,'Jamal','Cranecott',41,1,21,74,167,'6-2','Southern Norstone',1,25,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,98.0,100.0,60,80,93,61,48,12,52,76,32,30,13,0,43,20,24,53,63,32,40,49,56,57,64,9,9,39,50,31,41,75,75,45,54,38,46,72,82,71,82,33,44,57,67,59,69,47,56,13.0,1.7,4.5,0.8,0.2,2.5,0.385,0.703,0.339);
INSERT INTO [Players_Pre] VALUES (472,'Justin','Cranecott',41,1,28,73,172,'6-1','Western Cormore',1,18,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,81.0,100.0,63,74,95,49,57,53,89,45,30,86,12,0,45,20,23,53,53,31,31,40,40,52,52,6,6,35,35,28,28,72,72,43,43,35,35,69,69,63,63,30,30,57,57,45,45,43,43,6.5,0.9,4.4,0.7,0.2,1.9,0.337,0.665,0.275);
INSERT INTO [Players_Pre] VALUES (473,'Shane','Wickton',41,2,24,79,221,'6-7','Norleigh State',1,21,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,77.0,100.0,48,67,93,81,91,59,50,50,68,50,12,1,54,8,25,44,49,30,35,44,49,53,57,8,8,38,43,30,35,73,73,47,52,37,42,67,71,55,60,34,39,46,50,56,62,38,43,13.0,2.0,2.8,0.4,0.1,2.0,0.354,0.669,0.282);
INSERT INTO [Players_Pre] VALUES (474,'Colin','Bramcott',41,2,28,75,202,'6-3','Calcliff Tech',1,9,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,92.0,100.0,85,75,59,39,69,57,70,88,83,79,13,5,47,10,25,50,50,33,33,52,52,58,58,8,8,42,42,30,30,76,76,49,49,38,38,69,69,57,57,32,32,48,48,60,60,52,52,14.3,2.7,3.3,0.8,0.3,2.3,0.382,0.663,0.277);
INSERT INTO [Players_Pre] VALUES (475,'Lance','Cranecott',41,3,28,81,231,'6-9','Eastern Belford',1,8,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,77.0,100.0,55,79,86,84,68,45,36,93,73,70,11,7,45,18,19,45,45,37,37,44,44,52,52,6,6,42,42,22,22,75,75,46,46,35,35,60,60,48,48,40,40,41,41,46,46,38,38,7.5,2.8,2.2,0.4,0.4,1.4,0.387,0.592,0.245);
INSERT INTO [Players_Pre] VALUES (476,'Stanley','Eldhart',41,3,25,82,200,'6-10','Falmore Tech',1,43,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,91.0,100.0,57,76,73,30,71,81,19,77,39,38,8,10,41,18,23,51,54,33,36,43,47,53,57,6,6,41,43,27,31,74,74,48,52,34,37,63,67,45,49,41,45,44,48,50,53,43,47,9.4,2.8,2.2,0.7,0.2,1.6,0.414,0.655,0.264);
INSERT INTO [Players_Pre] VALUES (477,'Edward','Larkridge',41,4,25,80,239,'6-8','Holstone State',1,28,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,82.0,100.0,58,73,79,5,49,85,86,40,7,52,8,16,30,39,7,49,52,54,57,53,57,54,57,10,10,62,65,9,12,80,80,51,54,33,36,59,62,40,43,54,57,34,37,46,50,39,42,8.4,7.4,1.0,0.5,1.2,1.2,0.472,0.617,0.105);
INSERT INTO [Players_Pre] VALUES (478,'Simon','Grovmore',41,4,24,81,231,'6-9','Southern Selbrook',1,34,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,99.0,100.0,51,92,63,46,9,84,85,17,59,31,3,12,36,42,7,55,60,42,46,52,56,55,60,9,9,57,61,13,18,76,76,50,54,32,36,59,64,37,41,55,59,34,38,53,57,39,44,11.4,6.5,0.8,0.4,0.8,1.4,0.443,0.614,0.127);
INSERT INTO [Players_Pre] VALUES (479,'Kelvin','Garrfield',41,5,26,82,285,'6-10','Central Galmont',1,53,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,83.0,100.0,97,77,86,45,14,84,45,50,10,53,1,19,23,53,4,47,48,62,63,45,47,52,54,12,12,65,67,7,8,76,76,51,52,29,31,47,48,34,36,53,54,35,37,49,51,34,35,9.1,7.7,1.1,0.3,1.8,1.3,0.498,0.484,0.096);
INSERT INTO [Players_Pre] VALUES (480,'Nelson','Quillley',41,5,23,85,255,'7-1','Central Selshire',1,44,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,61.0,100.0,97,97,64,82,67,63,80,63,47,84,7,24,16,51,2,44,51,45,51,44,51,49,57,7,7,62,69,3,9,74,74,50,58,23,29,46,52,30,36,54,60,33,39,40,45,30,37,4.3,6.8,0.8,0.1,0.8,0.8,0.476,0.446,0.059);
INSERT INTO [Players_Pre] VALUES (481,'Felix','Linder',42,1,25,74,157,'6-2','Falford Tech',1,23,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,63.0,100.0,48,77,45,45,51,44,15,64,19,36,11,0,49,19,21,52,56,32,36,49,52,56,60,10,10,37,40,31,34,76,76,47,50,40,43,69,73,71,74,34,37,58,62,58,60,53,57,12.3,1.6,4.8,1.0,0.1,2.5,0.418,0.706,0.314);
INSERT INTO [Players_Pre] VALUES (482,'Bryce','Wendwood',42,1,21,77,156,'6-5','Verwood University',1,18,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,63,87,56,73,19,47,46,32,83,40,13,0,44,19,24,50,61,32,42,48,57,52,62,8,8,35,43,28,37,77,77,44,51,36,45,66,76,63,74,32,41,58,65,49,60,42,53,9.9,1.5,4.8,0.5,0.2,2.3,0.345,0.661,0.263);
INSERT INTO [Players_Pre] VALUES (483,'Clifford','Larkridge',42,2,23,79,185,'6-7','Salridge Tech',1,13,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,95.0,100.0,95,93,90,83,72,85,34,42,29,91,13,3,50,7,27,44,50,31,37,48,54,52,58,7,7,39,46,30,38,78,78,45,53,38,43,65,71,56,63,33,40,48,55,59,66,39,47,13.7,2.5,3.1,0.6,0.1,2.2,0.4,0.628,0.299);
INSERT INTO [Players_Pre] VALUES (484,'Terrence','Vickland',42,2,21,77,198,'6-5','Selmont Tech',1,9,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,89.0,100.0,84,95,56,40,87,10,49,80,78,90,14,5,39,13,29,41,50,31,42,54,63,53,62,11,11,40,48,33,42,78,78,45,57,36,45,67,76,51,60,32,42,48,58,52,61,41,49,10.6,1.9,3.3,0.6,0.1,2.0,0.384,0.68,0.305);
INSERT INTO [Players_Pre] VALUES (485,'Carter','Martby',42,3,23,77,219,'6-5','Southern Fenview',1,12,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,67.0,100.0,46,69,82,11,72,80,52,92,86,30,11,10,42,18,19,57,65,38,45,49,57,58,63,11,11,51,59,29,35,78,78,49,56,35,42,68,73,52,58,39,47,49,55,59,66,46,52,13.3,4.6,3.3,0.8,0.4,2.2,0.419,0.677,0.293);
INSERT INTO [Players_Pre] VALUES (486,'Stanley','Lowrridge',42,3,22,80,198,'6-8','Northern Selstone',1,20,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,63.0,100.0,57,65,64,22,22,67,31,25,15,59,8,7,47,18,20,40,49,32,40,48,56,50,57,6,6,42,51,26,34,72,72,49,55,33,39,62,72,44,53,35,41,42,51,46,52,37,46,7.5,2.7,2.4,0.4,0.1,1.5,0.371,0.643,0.277);
INSERT INTO [Players_Pre] VALUES (487,'Derrick','Larkstead',42,4,27,83,224,'6-11','Western Selbrook',1,36,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,75.0,100.0,88,76,71,24,39,86,40,78,61,46,3,17,31,42,7,45,45,40,40,40,40,45,45,9,9,50,50,5,5,72,72,50,50,32,32,55,55,35,35,47,47,35,35,49,49,35,35,8.3,4.4,1.1,0.4,0.7,1.2,0.442,0.539,0.034);
INSERT INTO [Players_Pre] VALUES (488,'Wayne','Lowrson',42,4,26,83,241,'6-11','Central Dorridge',1,31,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,80.0,100.0,65,99,80,25,70,57,77,84,5,18,3,16,35,39,7,46,48,44,46,43,45,45,47,8,8,54,56,7,9,72,72,50,52,30,31,55,57,34,36,45,46,32,34,42,44,32,33,5.8,5.2,0.8,0.3,0.8,1.0,0.428,0.533,0.059);
INSERT INTO [Players_Pre] VALUES (489,'Wayne','Stedland',42,5,27,86,251,'7-2','Harhaven State',1,30,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,98.0,100.0,98,89,58,52,22,69,46,78,85,40,6,24,13,57,0,51,51,51,51,43,43,56,56,8,8,66,66,4,4,80,80,53,53,26,26,53,53,36,36,63,63,36,36,48,48,35,35,7.9,8.7,1.5,0.4,1.2,1.3,0.56,0.51,0.0);
INSERT INTO [Players_Pre] VALUES (490,'Craig','Newbman',42,5,28,81,282,'6-9','Dalwyn State',1,45,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,88.0,100.0,94,97,54,75,38,14,60,70,61,93,6,20,19,55,0,43,43,52,52,41,41,52,52,10,10,66,66,4,4,75,75,51,51,27,27,48,48,31,31,54,54,35,35,46,46,34,34,7.1,7.4,1.2,0.3,1.2,1.2,0.494,0.481,0.0);
INSERT INTO [Players_Pre] VALUES (491,'Stanley','Lowrson',43,1,22,72,184,'6-0','Ashmont Tech',1,4,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,81.0,100.0,47,87,74,13,52,24,18,32,53,15,14,0,44,18,24,41,50,31,38,40,47,50,60,8,8,35,42,26,32,72,72,42,51,34,43,69,79,57,65,31,37,56,65,45,54,47,56,7.9,1.6,4.5,0.8,0.2,2.1,0.328,0.693,0.284);
INSERT INTO [Players_Pre] VALUES (492,'Simon','Prytstead',43,1,27,74,175,'6-2','Falview College',1,18,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,90.0,100.0,52,65,70,52,21,76,92,35,41,73,13,0,48,18,21,40,40,30,30,41,41,45,45,8,8,32,32,27,27,72,72,42,42,34,34,68,68,55,55,31,31,51,51,45,45,40,40,6.5,0.5,3.8,0.4,0.0,1.8,0.342,0.682,0.248);
INSERT INTO [Players_Pre] VALUES (493,'Clay','Pennham',43,2,21,79,211,'6-7','Southern Verfield',1,10,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,88.0,100.0,89,90,75,19,49,95,61,74,26,71,14,2,44,9,31,40,48,31,42,43,54,45,54,6,6,35,43,28,36,76,76,44,54,38,48,65,76,49,59,31,39,40,51,48,58,43,52,9.0,1.6,1.8,0.6,0.1,1.5,0.353,0.672,0.295);
INSERT INTO [Players_Pre] VALUES (494,'Clay','Merrers',43,2,23,74,208,'6-2','Southern Keshurst',1,9,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,97.0,100.0,54,97,80,37,21,76,68,69,24,17,11,0,50,10,29,50,55,30,36,44,49,45,52,6,6,40,45,31,39,74,74,45,51,35,42,69,74,55,62,34,40,43,50,57,62,46,52,13.2,2.4,2.4,0.8,0.1,2.0,0.369,0.68,0.305);
INSERT INTO [Players_Pre] VALUES (495,'Greg','Quillwick',43,3,28,81,217,'6-9','Melwyn State',1,19,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,94.0,100.0,78,68,68,52,71,53,56,16,23,64,10,7,43,20,20,45,45,34,34,40,40,51,51,8,8,44,44,26,26,75,75,46,46,33,33,66,66,46,46,38,38,42,42,46,46,37,37,8.0,3.5,2.0,0.5,0.4,1.4,0.378,0.649,0.268);
INSERT INTO [Players_Pre] VALUES (496,'Jacob','Merrridge',43,3,21,78,198,'6-6','Western Ardmont',1,40,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,75.0,100.0,91,77,83,43,32,42,87,56,78,56,13,9,35,23,20,43,55,32,43,45,55,53,62,9,9,44,56,24,35,72,72,46,55,34,46,60,70,42,51,39,48,35,47,51,59,44,56,9.6,3.5,1.1,0.7,0.3,1.3,0.394,0.608,0.229);
INSERT INTO [Players_Pre] VALUES (497,'Jason','Fairridge',43,4,28,83,231,'6-11','Central Fenmore',1,45,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,77.0,100.0,70,81,93,39,59,87,81,46,24,44,4,16,33,40,7,41,41,40,40,40,40,45,45,7,7,55,55,9,9,75,75,48,48,31,31,56,56,33,33,45,45,32,32,42,42,32,32,5.4,5.5,0.4,0.2,0.7,0.8,0.444,0.574,0.076);
INSERT INTO [Players_Pre] VALUES (498,'Joel','Caldby',43,4,25,82,216,'6-10','Selmont College',1,23,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,99.0,100.0,51,83,73,15,57,59,34,76,14,82,6,15,30,40,9,55,57,52,55,48,51,52,56,14,14,56,59,12,16,78,78,52,55,33,36,65,68,41,44,56,59,42,46,56,59,35,38,11.2,6.5,2.2,0.3,1.2,1.7,0.458,0.667,0.118);
INSERT INTO [Players_Pre] VALUES (499,'Troy','Dunham',43,5,21,82,271,'6-10','Western Torridge',1,48,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,75.0,100.0,94,90,95,20,21,53,56,35,64,78,4,23,17,51,5,43,54,51,61,44,54,45,55,8,8,56,68,3,14,72,72,51,58,23,31,49,57,30,38,50,61,30,42,42,51,33,41,6.4,6.3,0.4,0.4,1.1,0.9,0.485,0.464,0.024);
INSERT INTO [Players_Pre] VALUES (500,'Douglas','Caldby',43,5,23,85,264,'7-1','Southern Falwyn',1,39,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,92.0,100.0,71,84,41,35,71,72,38,14,55,22,7,24,14,55,0,49,54,57,65,55,62,54,62,11,11,61,66,2,8,77,77,51,59,25,31,49,55,33,40,61,67,32,37,45,51,32,38,6.5,7.5,0.8,0.3,1.5,1.0,0.541,0.513,0.0);
INSERT INTO [Players_Pre] VALUES (501,'Joseph','Wicking',44,1,22,72,191,'6-0','Northern Yarmore',1,25,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,78.0,100.0,53,81,49,69,69,33,14,59,25,59,11,0,54,15,20,51,58,32,39,60,67,53,60,11,11,35,43,31,40,82,82,47,57,39,47,73,80,60,70,33,42,65,71,51,60,52,59,9.2,1.5,5.8,1.0,0.1,2.5,0.396,0.742,0.291);
INSERT INTO [Players_Pre] VALUES (502,'Ethan','Nashhart',44,1,26,73,158,'6-1','Eastern Vermore',1,18,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,63.0,100.0,80,71,85,32,54,26,69,37,23,57,15,0,42,20,23,47,48,32,34,52,53,56,57,12,12,37,39,28,30,79,79,45,46,40,41,74,75,61,62,35,37,61,62,51,53,45,47,9.7,1.7,5.5,0.6,0.2,2.5,0.398,0.735,0.261);
INSERT INTO [Players_Pre] VALUES (503,'Tyler','Marters',44,2,22,75,192,'6-3','Ashwood University',1,24,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,97.0,100.0,82,92,57,51,86,67,91,71,67,18,14,3,50,7,26,60,68,33,39,50,60,56,62,10,10,43,51,34,41,77,77,48,55,37,45,70,79,60,70,37,44,43,50,53,63,51,61,10.2,2.6,2.6,0.9,0.2,1.8,0.395,0.704,0.341);
INSERT INTO [Players_Pre] VALUES (504,'Brandon','Larkstead',44,2,22,76,215,'6-4','Eastern Harcliff',1,19,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,92.0,100.0,84,73,79,52,51,53,14,33,82,70,10,3,49,10,28,41,48,33,40,43,52,45,52,8,8,36,43,31,41,73,73,47,55,36,45,66,72,48,56,35,44,44,53,56,64,38,47,11.7,1.4,2.4,0.6,0.3,1.8,0.374,0.682,0.324);
INSERT INTO [Players_Pre] VALUES (505,'Lawrence','Fairmore',44,3,22,82,209,'6-10','Western Roshaven',1,8,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,89.0,100.0,47,99,55,14,51,17,64,89,82,76,7,9,46,20,18,48,54,39,45,44,51,50,57,12,12,45,53,27,34,79,79,48,56,36,44,66,76,52,60,42,51,41,47,61,70,43,51,14.2,3.7,1.8,0.7,0.6,1.9,0.399,0.651,0.252);
INSERT INTO [Players_Pre] VALUES (506,'Max','Blaywick',44,3,22,82,207,'6-10','Bramridge Tech',1,43,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,85.0,100.0,76,96,93,26,60,78,28,47,21,51,13,6,44,17,20,44,51,33,41,40,49,52,59,6,6,45,53,25,32,72,72,49,57,34,44,65,72,42,51,35,41,36,45,48,55,38,47,9.2,2.8,1.3,0.3,0.2,1.4,0.37,0.67,0.248);
INSERT INTO [Players_Pre] VALUES (507,'Ralph','Prytland',44,4,27,83,241,'6-11','Central Havmont',1,48,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,61.0,100.0,73,77,60,25,48,92,14,29,39,10,3,13,36,41,7,40,40,44,44,40,40,48,48,7,7,52,52,11,11,74,74,48,48,32,32,56,56,34,34,48,48,35,35,48,48,37,37,8.3,4.8,1.4,0.5,0.7,1.3,0.447,0.554,0.118);
INSERT INTO [Players_Pre] VALUES (508,'Paul','Elmstead',44,4,22,83,224,'6-11','Western Holmont',1,52,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,98.0,100.0,54,76,67,28,64,52,95,29,53,66,5,12,38,38,7,48,56,49,58,43,52,46,53,10,10,56,63,9,16,72,72,50,59,31,39,58,67,37,47,50,57,40,49,52,58,37,47,10.3,6.1,1.9,0.3,1.0,1.6,0.428,0.584,0.066);
INSERT INTO [Players_Pre] VALUES (509,'Dennis','Fitchham',44,5,25,84,249,'7-0','Verwyn State',1,50,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,80.0,100.0,93,74,61,11,52,81,46,36,28,91,6,23,17,53,1,46,49,45,48,50,53,52,56,8,8,58,61,5,8,75,75,52,54,27,31,52,55,31,35,53,56,32,35,43,46,30,33,7.2,6.7,0.3,0.1,0.9,1.0,0.537,0.507,0.032);
INSERT INTO [Players_Pre] VALUES (510,'Eric','Cranecott',44,5,21,81,255,'6-9','Central Holmont',1,44,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,69.0,100.0,60,81,81,7,80,82,44,86,60,41,4,19,25,51,1,47,55,46,54,48,57,53,65,6,6,65,74,5,12,78,78,52,62,26,37,48,60,32,43,52,63,33,41,45,53,30,41,8.3,7.2,1.1,0.1,0.9,1.2,0.489,0.477,0.064);
INSERT INTO [Players_Pre] VALUES (511,'Kenneth','Hollisner',45,1,25,75,165,'6-3','Western Lormore',1,9,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,69.0,100.0,67,88,60,77,78,22,76,64,84,56,11,0,43,21,25,52,55,31,35,57,60,57,61,12,12,36,40,27,31,76,76,45,48,39,42,70,74,61,65,32,35,59,62,48,50,43,47,8.9,1.1,4.6,0.6,0.1,2.2,0.358,0.695,0.243);
INSERT INTO [Players_Pre] VALUES (512,'Cody','Fairick',45,1,21,77,194,'6-5','Cormont State',1,23,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,77.0,100.0,79,92,56,18,11,37,60,49,31,46,13,2,45,19,21,56,67,31,42,58,70,56,63,12,12,39,49,28,38,75,75,44,56,36,46,72,82,70,82,33,45,58,69,53,62,55,63,10.6,2.0,4.7,1.2,0.2,2.3,0.366,0.744,0.298);
INSERT INTO [Players_Pre] VALUES (513,'Travis','Ulmick',45,2,27,80,201,'6-8','Oakbrook Tech',1,11,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,94.0,100.0,86,90,49,9,28,39,69,74,81,26,9,1,53,7,30,50,50,32,32,50,50,46,46,9,9,39,39,32,32,77,77,44,44,39,39,67,67,52,52,35,35,43,43,54,54,46,46,11.1,2.1,2.3,0.7,0.2,1.8,0.365,0.682,0.335);
INSERT INTO [Players_Pre] VALUES (514,'Spencer','Oswwood',45,2,21,79,222,'6-7','Brywood Tech',1,19,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,98.0,100.0,74,90,95,13,35,53,11,26,51,13,13,1,49,10,27,50,61,34,46,59,69,56,66,10,10,40,48,34,43,81,81,46,57,38,49,73,84,59,68,32,39,46,54,61,71,44,52,14.3,2.1,2.6,0.7,0.2,2.1,0.367,0.724,0.317);
INSERT INTO [Players_Pre] VALUES (515,'Bruce','Pellner',45,3,27,80,227,'6-8','Verfield State',1,32,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,93.0,100.0,78,87,71,29,19,54,67,88,70,15,8,11,41,18,22,46,46,32,32,46,46,46,46,7,7,45,45,26,26,76,76,49,49,33,33,60,60,42,42,39,39,37,37,54,54,36,36,12.0,3.4,1.5,0.4,0.3,1.6,0.387,0.605,0.267);
INSERT INTO [Players_Pre] VALUES (516,'Lance','Caldwood',45,3,25,79,230,'6-7','Eldermont College',1,41,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,73.0,100.0,91,96,91,19,14,49,41,89,34,25,7,6,49,18,20,51,54,34,38,50,53,48,51,6,6,43,46,23,27,72,72,46,49,33,36,65,68,44,47,36,39,36,40,53,56,39,42,11.2,3.4,1.5,0.5,0.3,1.6,0.344,0.637,0.259);
INSERT INTO [Players_Pre] VALUES (517,'Peter','Bramwell',45,4,24,83,244,'6-11','Western Cresmont',1,55,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,73.0,100.0,90,90,48,33,71,38,75,88,41,61,8,11,32,41,8,41,46,42,46,46,51,51,56,6,6,57,62,7,12,77,77,48,53,30,35,56,60,34,39,48,52,33,38,46,50,35,39,7.7,5.5,1.0,0.2,0.7,1.2,0.406,0.573,0.058);
INSERT INTO [Players_Pre] VALUES (518,'Theo','Saxmore',45,4,21,80,239,'6-8','Yarfield State',1,34,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,89.0,100.0,69,88,90,51,21,91,67,46,69,58,5,17,27,43,8,42,53,44,53,40,52,49,57,6,6,54,65,6,17,73,73,48,56,32,43,55,66,33,42,47,58,34,44,48,59,35,45,7.9,5.7,1.0,0.2,0.8,1.2,0.459,0.573,0.085);
INSERT INTO [Players_Pre] VALUES (519,'Philip','Wendwood',45,5,22,81,252,'6-9','Western Cresmore',1,30,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,72.0,100.0,75,79,51,59,56,84,19,84,32,35,5,20,20,55,0,45,54,50,60,52,62,51,60,10,10,58,68,5,11,77,77,54,61,26,36,52,59,32,39,61,67,33,42,50,58,32,39,9.5,6.8,0.6,0.1,1.1,1.2,0.504,0.535,0.0);
INSERT INTO [Players_Pre] VALUES (520,'Clay','Kirbton',45,5,26,85,260,'7-1','Belford College',1,38,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,84.0,100.0,72,91,83,68,77,66,17,83,61,36,3,20,23,52,2,50,52,54,56,53,55,59,61,12,12,65,67,6,7,75,75,53,55,29,31,53,54,36,38,55,57,35,37,48,50,33,35,9.0,8.0,1.0,0.3,1.3,1.3,0.525,0.51,0.032);
INSERT INTO [Players_Pre] VALUES (521,'Joseph','Wendwood',46,1,28,72,165,'6-0','Central Kethurst',1,16,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,86.0,100.0,88,94,84,60,90,95,27,41,49,84,11,0,43,20,26,56,56,32,32,48,48,56,56,9,9,34,34,31,31,74,74,44,44,39,39,68,68,61,61,33,33,65,65,55,55,47,47,12.4,1.2,5.9,0.7,0.2,2.8,0.381,0.686,0.32);
INSERT INTO [Players_Pre] VALUES (522,'Kyle','Newbridge',46,1,26,72,173,'6-0','Eastern Melwyn',1,11,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,63.0,100.0,95,93,90,21,15,42,45,59,14,16,11,0,45,20,24,47,49,30,31,40,42,48,49,8,8,33,35,25,27,75,75,42,44,35,36,65,66,61,62,30,32,50,51,46,48,40,41,7.3,0.7,3.1,0.5,0.1,1.7,0.342,0.625,0.275);
INSERT INTO [Players_Pre] VALUES (523,'Darren','Shelcott',46,2,24,80,204,'6-8','Western Galcliff',1,6,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,78.0,100.0,49,69,84,32,13,27,55,26,47,16,12,6,44,9,29,40,44,32,36,40,44,49,54,7,7,38,43,29,35,74,74,45,50,37,43,68,74,55,60,30,34,44,50,55,60,38,42,12.0,1.8,2.5,0.5,0.3,1.9,0.378,0.676,0.271);
INSERT INTO [Players_Pre] VALUES (524,'Roland','Dorrers',46,2,25,75,198,'6-3','Western Norwood',1,15,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,62.0,100.0,79,79,54,43,76,93,43,83,60,38,9,5,52,7,27,57,60,32,35,56,60,59,62,10,10,40,43,32,35,78,78,46,50,40,43,69,73,62,65,32,36,44,48,61,64,46,49,14.1,2.0,2.6,0.7,0.2,2.1,0.4,0.692,0.306);
INSERT INTO [Players_Pre] VALUES (525,'Gavin','Garrworth',46,3,25,80,198,'6-8','Northern Galmont',1,43,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,86.0,100.0,94,75,93,61,95,80,15,35,89,39,13,7,42,21,17,40,44,33,35,40,44,46,50,9,9,40,43,22,26,74,74,49,52,33,37,65,68,42,46,39,42,35,38,46,49,39,42,8.2,2.5,1.3,0.6,0.3,1.3,0.4,0.624,0.242);
INSERT INTO [Players_Pre] VALUES (526,'Roland','Tullcott',46,3,21,82,230,'6-10','Quardale College',1,39,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,89.0,100.0,60,65,48,51,67,34,78,15,50,22,11,11,41,20,17,49,59,35,47,47,59,56,65,11,11,45,53,25,35,79,79,47,58,36,47,68,76,50,58,38,48,38,48,50,60,44,52,9.2,3.2,1.3,0.6,0.3,1.4,0.424,0.69,0.27);
INSERT INTO [Players_Pre] VALUES (527,'Terrence','Newbner',46,4,22,82,222,'6-10','Southern Lormore',1,23,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,85.0,100.0,82,90,80,72,37,32,14,21,41,92,8,16,33,39,4,47,54,46,52,45,54,53,59,9,9,56,64,11,17,74,74,49,57,34,43,59,69,39,47,46,52,34,42,46,54,34,42,8.8,5.3,1.0,0.3,0.8,1.3,0.472,0.613,0.103);
INSERT INTO [Players_Pre] VALUES (528,'Maurice','Nashhart',46,4,28,83,248,'6-11','Ravview Tech',1,54,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,63.0,100.0,60,83,81,45,73,62,22,43,26,10,4,17,30,42,7,53,53,44,44,57,57,56,56,11,11,53,53,8,8,74,74,53,53,35,35,65,65,40,40,52,52,41,41,46,46,38,38,8.0,5.5,2.1,0.4,0.9,1.5,0.484,0.661,0.098);
INSERT INTO [Players_Pre] VALUES (529,'Bruce','Larkridge',46,5,22,86,253,'7-2','Lanview University',1,34,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,63.0,100.0,86,95,76,61,8,81,82,88,16,44,2,24,13,57,4,40,47,53,63,47,57,51,60,8,8,61,68,5,14,76,76,51,61,25,31,45,51,30,39,58,66,35,42,45,54,31,39,7.3,7.4,0.8,0.3,1.2,1.1,0.511,0.428,0.053);
INSERT INTO [Players_Pre] VALUES (530,'Sean','Ulmland',46,5,26,81,248,'6-9','Pelhurst College',1,40,0,0,0,0,0,3,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,80.0,100.0,84,88,71,71,92,80,43,76,85,62,6,19,23,52,0,49,50,56,58,49,50,54,55,10,10,58,60,3,5,76,76,53,55,28,30,53,55,34,36,54,56,33,34,40,41,35,37,5.7,6.6,1.0,0.4,1.4,1.0,0.497,0.505,0.0);
INSERT INTO [Players_Pre] VALUES (531,'Rodney','Elders',47,1,27,71,163,'5-11','Southern Pelhurst',1,20,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,64.0,100.0,89,74,49,90,28,74,69,71,18,51,12,0,49,15,24,47,47,31,31,45,45,45,45,6,6,35,35,27,27,72,72,42,42,34,34,66,66,55,55,31,31,57,57,46,46,41,41,7.4,1.3,4.7,0.5,0.2,2.1,0.332,0.687,0.262);
INSERT INTO [Players_Pre] VALUES (532,'Carlos','Craneworth',47,1,27,73,161,'6-1','Western Lanview',1,4,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,90.0,100.0,86,95,51,79,56,37,19,19,73,87,10,0,50,15,25,40,40,30,30,46,46,45,45,6,6,33,33,27,27,74,74,42,42,34,34,65,65,55,55,30,30,50,50,45,45,44,44,8.2,1.4,3.3,0.7,0.0,1.8,0.349,0.677,0.241);
INSERT INTO [Players_Pre] VALUES (533,'Adrian','Lindton',47,2,27,76,225,'6-4','Western Keshaven',1,0,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,84.0,100.0,64,77,41,54,17,82,84,72,58,95,12,1,50,11,26,59,59,31,31,48,48,57,57,8,8,38,38,32,32,77,77,49,49,37,37,69,69,53,53,34,34,50,50,55,55,48,48,10.9,2.1,3.4,0.9,0.1,2.0,0.367,0.671,0.329);
INSERT INTO [Players_Pre] VALUES (534,'Ryan','Radman',47,2,21,77,198,'6-5','Southern Quardale',1,7,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,86.0,100.0,57,76,77,48,52,44,74,25,76,35,15,3,48,9,25,47,59,34,43,52,62,55,63,10,10,42,54,34,45,78,78,49,59,40,51,72,81,58,69,35,44,53,60,53,64,50,59,10.8,3.0,3.9,0.7,0.3,2.1,0.428,0.693,0.317);
INSERT INTO [Players_Pre] VALUES (535,'Howard','Pennridge',47,3,23,78,199,'6-6','Central Hardale',1,34,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,64.0,100.0,81,91,61,37,49,56,26,56,34,38,12,9,41,20,18,43,48,33,39,52,57,48,54,10,10,41,47,23,29,76,76,49,56,35,40,60,67,42,48,35,42,43,51,49,54,37,45,8.4,2.9,2.1,0.4,0.3,1.5,0.382,0.597,0.216);
INSERT INTO [Players_Pre] VALUES (536,'Brent','Nashman',47,3,25,81,216,'6-9','Norcliff Tech',1,22,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,100.0,100.0,57,98,79,70,16,37,26,33,56,91,12,5,37,23,23,55,58,35,38,56,59,57,60,8,8,44,47,27,30,73,73,49,52,34,38,68,71,46,49,38,40,37,39,59,62,38,41,12.5,3.0,1.5,0.4,0.4,1.7,0.397,0.685,0.271);
INSERT INTO [Players_Pre] VALUES (537,'Anthony','Ashwell',47,4,24,83,232,'6-11','Glenridge University',1,52,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,98.0,100.0,93,76,48,66,82,71,33,83,18,23,7,17,35,38,3,41,47,48,52,43,47,49,55,7,7,54,59,5,10,75,75,48,52,30,34,58,63,38,43,45,50,32,38,45,49,33,38,8.4,4.8,0.8,0.3,1.0,1.2,0.429,0.603,0.066);
INSERT INTO [Players_Pre] VALUES (538,'Oscar','Jastwick',47,4,28,81,251,'6-9','Calstone College',1,28,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,91.0,100.0,97,77,93,86,52,61,15,40,41,54,4,16,38,39,3,59,59,52,52,51,51,59,59,9,9,64,64,9,9,78,78,53,53,33,33,65,65,43,43,60,60,42,42,48,48,38,38,8.7,7.5,2.1,0.6,1.1,1.5,0.46,0.657,0.102);
INSERT INTO [Players_Pre] VALUES (539,'Max','Dunwell',47,5,24,85,255,'7-1','Northern Wesridge',1,51,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,73.0,100.0,65,65,88,90,11,56,16,40,54,48,7,20,19,52,2,46,51,45,50,40,45,46,50,7,7,55,61,1,6,78,78,50,55,25,29,45,49,32,37,50,55,34,39,42,48,31,37,6.7,5.5,0.8,0.1,0.8,1.0,0.472,0.432,0.0);
INSERT INTO [Players_Pre] VALUES (540,'Ivan','Ortfield',47,5,23,81,273,'6-9','Glenhurst College',1,48,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,100.0,100.0,67,78,84,10,28,84,30,51,10,38,2,21,24,53,0,45,50,47,54,52,59,49,56,8,8,60,65,4,10,76,76,51,57,28,33,50,56,32,38,56,63,36,43,43,50,35,41,7.3,7.1,1.3,0.3,1.0,1.2,0.518,0.51,0.0);
INSERT INTO [Players_Pre] VALUES (541,'Ross','Ramsworth',48,1,22,77,192,'6-5','Cresshire College',1,8,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,90.0,100.0,45,99,92,24,29,66,83,64,45,24,10,1,43,21,25,40,49,30,39,44,52,52,61,9,9,32,41,28,35,72,72,42,49,35,44,66,73,60,69,32,40,50,57,48,55,44,53,9.4,1.2,3.4,0.7,0.2,1.9,0.341,0.672,0.276);
INSERT INTO [Players_Pre] VALUES (542,'Rex','Kirbing',48,1,22,71,158,'5-11','Eastern Belford',1,22,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,86.0,100.0,57,85,40,48,48,25,62,50,84,87,12,0,47,18,23,45,53,30,39,44,50,45,51,8,8,33,42,25,32,74,74,42,50,36,43,65,72,55,64,32,39,52,62,46,53,41,47,8.8,0.9,3.9,0.5,0.2,2.0,0.355,0.664,0.246);
INSERT INTO [Players_Pre] VALUES (543,'Kenneth','Radman',48,2,23,79,201,'6-7','Central Oakshire',1,15,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,96.0,100.0,52,78,72,63,56,24,18,72,60,54,12,6,44,7,31,44,49,32,37,43,50,48,54,10,10,39,45,32,37,74,74,44,49,39,46,67,73,49,57,32,39,44,51,52,60,39,46,10.1,1.9,2.8,0.4,0.1,1.8,0.4,0.677,0.328);
INSERT INTO [Players_Pre] VALUES (544,'Peter','Fairlow',48,2,25,79,213,'6-7','Western Galcliff',1,18,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,81.0,100.0,51,99,51,30,67,73,28,77,23,67,9,2,55,9,25,49,51,30,34,40,43,45,49,7,7,35,37,28,31,73,73,44,47,35,39,67,70,48,51,32,36,39,42,56,60,38,42,11.8,1.7,1.8,0.5,0.2,1.7,0.356,0.657,0.292);
INSERT INTO [Players_Pre] VALUES (545,'Zach','Grovford',48,3,24,78,208,'6-6','Eastern Ashwyn',1,37,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,66.0,100.0,76,84,43,80,24,89,76,91,38,80,10,6,39,23,22,50,55,35,39,42,47,45,50,8,8,41,46,23,27,77,77,48,54,35,39,60,65,43,48,38,42,38,43,50,54,41,46,8.9,3.2,1.4,0.6,0.3,1.4,0.391,0.619,0.211);
INSERT INTO [Players_Pre] VALUES (546,'Tyler','Galemore',48,3,25,77,227,'6-5','Central Fenbrook',1,27,0,0,0,0,0,2,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,90.0,100.0,77,97,87,29,43,65,95,35,49,35,12,6,41,22,19,46,50,35,38,41,44,52,55,9,9,41,45,27,30,77,77,49,53,34,38,64,67,49,52,41,44,43,46,57,60,38,41,13.0,3.4,2.6,0.3,0.4,2.0,0.38,0.629,0.297);
INSERT INTO [Players_Pre] VALUES (547,'Caleb','Ashcott',48,4,24,81,216,'6-9','Glenridge University',1,44,0,0,0,0,0,1,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,73.0,100.0,58,73,90,65,84,22,40,89,87,24,6,16,31,43,4,45,49,52,58,51,57,55,60,10,10,53,57,14,18,74,74,49,53,34,38,59,63,43,47,51,57,36,40,55,60,36,42,12.1,5.9,1.0,0.4,1.2,1.5,0.48,0.578,0.144);
INSERT INTO [Players_Pre] VALUES (548,'Russell','Caldner',48,4,28,80,221,'6-8','Eastern Tamleigh',1,39,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,92.0,100.0,97,68,45,24,9,28,36,90,48,41,6,11,36,42,5,49,49,41,41,40,40,45,45,7,7,53,53,5,5,74,74,50,50,31,31,59,59,37,37,50,50,34,34,42,42,34,34,6.7,5.1,1.1,0.4,0.7,1.1,0.415,0.61,0.06);
INSERT INTO [Players_Pre] VALUES (549,'Bryce','Merrridge',48,5,27,86,259,'7-2','Oakbrook Tech',1,33,0,0,0,0,0,4,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,77.0,100.0,85,79,73,68,46,83,41,14,77,13,5,21,18,56,0,45,45,54,54,56,56,53,53,10,10,62,62,4,4,79,79,54,54,29,29,52,52,34,34,60,60,37,37,44,44,33,33,6.0,7.0,1.6,0.1,1.3,1.2,0.544,0.532,0.0);
INSERT INTO [Players_Pre] VALUES (550,'Larry','Quillwick',48,5,23,84,258,'7-0','Mardale University',1,30,0,0,0,0,0,0,0,1,35000,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,76.0,100.0,83,77,58,82,5,40,57,47,62,43,2,22,16,56,4,53,59,63,69,57,64,56,62,12,12,63,69,6,12,79,79,55,62,26,32,52,58,38,45,61,66,34,40,52,58,36,43,10.6,8.1,0.9,0.5,1.7,1.4,0.547,0.529,0.055);
INSERT INTO [Players_Pre] VALUES (551,'Eric','Nashfield',0,1,25,74,175,'6-2','Cresshire College',1,21,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,95.0,100.0,48,99,57,66,8,80,26,23,87,20,9,0,54,17,20,62,62,33,33,59,59,62,62,15,15,38,38,33,33,78,78,48,48,40,40,73,73,65,65,35,35,72,72,61,61,50,50,4.4,1.4,2.2,0.3,0.2,1.2,0.403,0.739,0.311);
INSERT INTO [Players_Pre] VALUES (552,'Adrian','Dunson',0,2,23,76,189,'6-4','Southern Quardale',1,25,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,72.0,100.0,76,98,58,24,10,78,81,87,44,29,14,5,42,12,27,51,51,35,35,50,50,53,53,14,14,41,41,33,33,84,84,49,49,42,42,76,76,58,58,36,36,54,54,58,58,54,54,4.6,1.1,1.7,0.5,0.1,1.1,0.427,0.764,0.342);
INSERT INTO [Players_Pre] VALUES (553,'Warren','Kirbton',0,3,23,79,207,'6-7','Pelfield State',1,20,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,77.0,100.0,95,66,95,16,31,46,80,57,27,82,10,10,36,22,22,56,56,42,42,55,55,57,57,12,12,46,46,29,29,80,80,51,51,36,36,64,64,49,49,41,41,41,41,63,63,50,50,4.8,1.3,1.1,0.4,0.3,1.0,0.439,0.655,0.283);
INSERT INTO [Players_Pre] VALUES (554,'Nathan','Vicker',0,4,28,80,242,'6-8','Holmont College',1,38,0,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,91.0,100.0,63,95,63,79,52,26,20,23,56,45,6,13,37,39,5,63,63,58,58,61,61,53,53,11,11,59,59,12,12,81,81,53,53,34,34,62,62,42,42,60,60,44,44,56,56,42,42,4.8,2.3,1.1,0.1,0.6,1.0,0.476,0.591,0.092);
INSERT INTO [Players_Pre] VALUES (555,'Grant','Brockhart',0,5,31,83,246,'6-11','Fenmore University',1,45,0,0,0,0,0,8,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,65.0,100.0,90,97,92,27,52,18,94,16,44,81,4,25,16,52,3,45,45,54,54,43,43,49,49,11,11,56,56,5,5,77,77,53,53,28,28,54,54,32,32,61,61,31,31,52,52,33,33,4.3,2.6,0.2,0.1,0.4,0.7,0.518,0.531,0.024);
INSERT INTO [Players_Pre] VALUES (556,'Vince','Dunham',0,1,29,74,168,'6-2','Western Dorleigh',1,14,0,0,0,0,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,71.0,100.0,73,88,74,50,69,76,51,39,54,70,15,0,45,19,21,60,60,33,33,54,54,61,61,13,13,40,40,32,32,82,82,50,50,39,39,74,74,67,67,36,36,63,63,65,65,62,62,6.1,0.9,1.8,0.6,0.2,1.2,0.411,0.767,0.336);
INSERT INTO [Players_Pre] VALUES (557,'Grant','Newbing',0,2,31,74,206,'6-2','Glenhurst College',1,19,0,0,0,0,0,8,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,82,87,74,10,69,67,60,81,20,32,14,0,50,8,28,62,62,32,32,59,59,57,57,13,13,39,39,32,32,78,78,48,48,41,41,75,75,62,62,36,36,52,52,56,56,46,46,5.2,0.7,1.2,0.3,0.0,1.0,0.407,0.76,0.32);
INSERT INTO [Players_Pre] VALUES (558,'Ricaro','Caldiz',0,3,30,78,208,'6-6','Dominican Republic',24,31,0,0,0,0,0,7,4,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,61.0,100.0,99,68,46,38,19,61,19,77,16,48,8,7,40,23,22,62,62,38,38,62,62,54,54,11,11,52,52,30,30,82,82,53,53,37,37,73,73,56,56,43,43,51,51,62,62,52,52,5.0,1.5,1.3,0.3,0.1,1.0,0.433,0.723,0.28);
INSERT INTO [Players_Pre] VALUES (559,'Seth','Eldhart',0,4,32,83,220,'6-11','Glenwood State',1,30,0,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,70.0,100.0,75,68,86,54,7,57,87,92,87,68,6,13,34,40,7,44,44,46,46,46,46,53,53,6,6,51,51,7,7,78,78,50,50,33,33,57,57,39,39,50,50,32,32,52,52,34,34,4.5,2.0,0.6,0.1,0.3,0.8,0.435,0.557,0.046);
INSERT INTO [Players_Pre] VALUES (560,'Zorko','Radovic',0,5,25,81,259,'6-9','Croatia',7,44,0,0,0,0,0,2,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,96.0,100.0,93,70,81,51,63,53,87,40,82,18,1,21,27,51,0,56,56,59,59,66,66,54,54,14,14,70,70,11,11,85,85,56,56,29,29,57,57,36,36,68,68,40,40,61,61,38,38,5.4,2.6,0.8,0.2,0.6,0.9,0.548,0.551,0.0);
INSERT INTO [Players_Pre] VALUES (561,'Eddie','Elders',0,1,32,72,189,'6-0','Northern Selstone',1,7,0,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,94.0,100.0,74,97,66,52,33,75,75,19,83,83,10,0,50,16,24,56,56,32,32,59,59,55,55,9,9,37,37,29,29,77,77,48,48,39,39,75,75,61,61,35,35,57,57,61,61,53,53,4.2,0.5,1.5,0.5,0.1,1.0,0.401,0.758,0.263);
INSERT INTO [Players_Pre] VALUES (562,'Simon','Elmby',0,2,28,76,205,'6-4','Southern Tamcliff',1,14,0,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,100.0,100.0,46,75,41,38,75,45,47,34,45,93,10,1,55,9,25,44,44,32,32,45,45,45,45,6,6,38,38,30,30,76,76,44,44,38,38,68,68,48,48,31,31,39,39,56,56,43,43,5.1,0.9,0.6,0.3,0.0,0.9,0.39,0.67,0.289);
INSERT INTO [Players_Pre] VALUES (563,'Maurice','Halfield',0,3,34,78,232,'6-6','Cordale Tech',1,31,0,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,72.0,100.0,80,69,81,10,20,29,12,42,27,78,12,6,40,22,20,54,54,39,39,59,59,51,51,12,12,47,47,26,26,78,78,49,49,39,39,65,65,51,51,46,46,50,50,57,57,48,48,3.7,1.3,1.4,0.3,0.3,0.9,0.406,0.673,0.249);
INSERT INTO [Players_Pre] VALUES (564,'Dylan','Newbworth',0,4,35,80,244,'6-8','Salridge Tech',1,54,0,0,0,0,0,12,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,62.0,100.0,50,95,73,8,94,52,52,93,56,56,4,14,33,41,8,52,52,45,45,51,51,53,53,11,11,53,53,10,10,76,76,51,51,34,34,58,58,41,41,47,47,36,36,55,55,39,39,4.9,2.4,0.7,0.3,0.3,0.9,0.448,0.576,0.118);
INSERT INTO [Players_Pre] VALUES (565,'Nicoien','Martier',0,5,25,85,245,'7-1','France',8,33,0,0,0,0,0,2,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,67.0,100.0,49,76,52,10,81,83,22,32,30,34,1,20,26,53,0,64,64,58,58,65,65,54,54,12,12,72,72,11,11,80,80,56,56,28,28,59,59,37,37,66,66,37,37,53,53,38,38,4.3,3.3,0.7,0.1,0.5,0.8,0.526,0.582,0.0);
INSERT INTO [Players_Pre] VALUES (566,'Carter','Radman',0,1,26,71,186,'5-11','Southern Norstone',1,16,0,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,0,89.0,100.0,98,71,59,14,80,83,26,90,41,24,11,0,50,17,22,60,60,32,32,63,63,54,54,16,16,38,38,31,31,80,80,46,46,38,38,79,79,72,72,35,35,65,65,66,66,60,60,5.5,1.0,2.1,0.5,0.2,1.3,0.368,0.767,0.329);
INSERT INTO [Players_Pre] VALUES (567,'Dwayne','Cranewood',0,2,34,75,220,'6-3','Central Salridge',1,4,0,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,80.0,100.0,46,85,48,67,28,46,38,54,27,28,14,2,47,9,28,57,57,35,35,55,55,56,56,12,12,39,39,31,31,82,82,47,47,39,39,72,72,55,55,35,35,47,47,56,56,54,54,4.0,0.6,1.4,0.4,0.2,1.0,0.403,0.714,0.288);
INSERT INTO [Players_Pre] VALUES (568,'Kenneth','Halfield',0,3,32,82,212,'6-10','Northern Dorbrook',1,6,0,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,69.0,100.0,57,74,63,9,55,75,50,35,43,33,12,6,42,17,23,46,46,40,40,57,57,53,53,9,9,47,47,25,25,76,76,51,51,35,35,66,66,47,47,42,42,43,43,61,61,40,40,5.6,1.4,1.2,0.1,0.2,1.0,0.402,0.652,0.272);
INSERT INTO [Players_Pre] VALUES (569,'Wesley','Saxridge',0,4,25,82,229,'6-10','Eastern Vermore',1,55,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,76.0,100.0,95,72,57,74,77,70,94,20,75,71,9,11,32,39,9,55,55,55,55,51,51,54,54,10,10,65,65,13,13,79,79,50,50,34,34,65,65,42,42,50,50,41,41,49,49,40,40,3.3,2.6,1.1,0.1,0.4,0.8,0.422,0.647,0.101);
INSERT INTO [Players_Pre] VALUES (570,'Randall','Kendridge',0,5,29,81,261,'6-9','Northern Selshire',1,39,0,0,0,0,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,82.0,100.0,65,67,68,43,91,93,89,95,41,38,4,20,18,53,5,50,50,58,58,59,59,56,56,14,14,62,62,8,8,80,80,54,54,30,30,53,53,36,36,63,63,36,36,48,48,33,33,2.6,2.9,0.6,0.1,0.6,0.7,0.505,0.5,0.073);
INSERT INTO [Players_Pre] VALUES (571,'Darnell','Halick',0,1,28,75,185,'6-3','Central Salridge',1,16,0,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,99.0,100.0,79,72,67,81,54,58,79,88,22,46,11,1,42,21,25,63,63,32,32,57,57,62,62,14,14,40,40,33,33,83,83,49,49,42,42,75,75,77,77,35,35,62,62,59,59,51,51,4.1,1.6,2.1,0.3,0.1,1.2,0.406,0.773,0.337);
INSERT INTO [Players_Pre] VALUES (572,'Ralph','Drayby',0,2,27,74,189,'6-2','Western Selford',1,2,0,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,62.0,100.0,70,85,85,43,31,78,50,48,78,17,13,0,44,13,30,43,43,30,30,51,51,45,45,9,9,35,35,30,30,73,73,47,47,35,35,70,70,50,50,30,30,44,44,57,57,46,46,3.8,0.5,1.0,0.2,0.2,0.9,0.377,0.713,0.295);
INSERT INTO [Players_Pre] VALUES (573,'Lamar','Kendwood',0,3,24,77,224,'6-5','Eastern Belhaven',1,19,0,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,78.0,100.0,67,85,79,67,24,32,66,80,68,24,11,10,42,20,17,66,66,40,40,63,63,60,60,16,16,53,53,30,30,79,79,52,52,39,39,70,70,56,56,48,48,50,50,69,69,48,48,7.0,2.4,1.5,0.4,0.3,1.2,0.443,0.681,0.306);
INSERT INTO [Players_Pre] VALUES (574,'Luther','Dunton',0,4,29,83,228,'6-11','Western Lanford',1,27,0,0,0,0,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,84.0,100.0,79,75,47,89,52,40,24,15,11,43,4,15,35,42,4,63,63,49,49,59,59,60,60,11,11,65,65,19,19,82,82,55,55,36,36,67,67,42,42,57,57,43,43,52,52,39,39,2.9,2.7,0.7,0.1,0.4,0.7,0.488,0.658,0.186);
INSERT INTO [Players_Pre] VALUES (575,'Glenn','Tullhart',0,5,23,86,249,'7-2','Holmont College',1,52,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,78.0,100.0,51,78,49,25,7,60,23,68,67,83,1,21,22,54,2,54,54,53,53,48,48,51,51,13,13,69,69,3,3,77,77,54,54,27,27,58,58,35,35,61,61,37,37,53,53,37,37,3.5,3.1,0.5,0.3,0.5,0.7,0.499,0.607,0.038);
INSERT INTO [Players_Pre] VALUES (576,'Nelson','Whitridge',0,1,23,75,193,'6-3','Central Fenmore',1,10,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,71.0,100.0,92,80,76,29,48,55,34,94,49,31,11,0,49,18,22,55,55,32,32,62,62,56,56,14,14,39,39,31,31,77,77,47,47,37,37,73,73,65,65,36,36,62,62,58,58,53,53,4.8,1.4,1.6,0.5,0.0,1.1,0.39,0.732,0.296);
INSERT INTO [Players_Pre] VALUES (577,'Shane','Newbridge',0,2,27,79,212,'6-7','Northern Fencliff',1,1,0,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,80.0,100.0,80,99,50,25,78,54,62,55,15,55,13,2,47,13,25,48,48,34,34,50,50,55,55,10,10,38,38,30,30,78,78,47,47,39,39,74,74,55,55,34,34,48,48,58,58,44,44,4.2,1.4,1.0,0.3,0.2,0.9,0.409,0.712,0.271);
INSERT INTO [Players_Pre] VALUES (578,'Gavin','Pennridge',0,3,23,77,228,'6-5','Southern Tamcliff',1,15,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,100.0,100.0,57,75,73,48,6,80,94,44,7,73,11,7,44,17,21,66,66,38,38,66,66,56,56,14,14,54,54,27,27,81,81,52,52,41,41,69,69,56,56,43,43,46,46,57,57,49,49,3.7,2.2,1.3,0.5,0.3,0.9,0.428,0.702,0.281);
INSERT INTO [Players_Pre] VALUES (579,'Timimir','Gorov',0,4,33,80,254,'6-8','Ukraine',26,45,0,0,0,0,0,10,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,100.0,100.0,50,74,72,42,55,53,66,64,75,89,5,14,38,38,5,50,50,56,56,47,47,54,54,8,8,63,63,10,10,79,79,53,53,32,32,65,65,43,43,53,53,37,37,48,48,40,40,3.3,2.5,0.6,0.1,0.4,0.7,0.456,0.648,0.081);
INSERT INTO [Players_Pre] VALUES (580,'Grzian','Lewak',0,5,30,84,246,'7-0','Poland',25,54,0,0,0,0,0,7,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,62.0,100.0,49,96,78,55,37,53,24,44,51,19,2,24,17,52,5,46,46,50,50,52,52,51,51,7,7,56,56,5,5,74,74,52,52,24,24,45,45,31,31,50,50,31,31,42,42,35,35,2.0,1.7,0.3,0.2,0.5,0.5,0.482,0.439,0.073);
INSERT INTO [Players_Pre] VALUES (581,'Brent','Kendridge',0,1,26,76,159,'6-4','Melwyn State',1,2,0,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,96,75,95,53,94,51,93,24,74,31,15,0,48,16,21,52,52,31,31,51,51,50,50,8,8,32,32,25,25,77,77,45,45,36,36,69,69,61,61,32,32,53,53,46,46,47,47,3.9,1.0,1.2,0.4,0.1,0.9,0.377,0.67,0.28);
INSERT INTO [Players_Pre] VALUES (582,'Logan','Shelcott',0,2,33,77,220,'6-5','Western Galcliff',1,24,0,0,0,0,0,10,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,75.0,100.0,94,69,89,74,28,20,61,89,12,41,14,7,38,12,29,52,52,32,32,40,40,52,52,8,8,36,36,30,30,74,74,47,47,35,35,71,71,48,48,34,34,43,43,51,51,47,47,4.6,0.5,0.8,0.4,0.2,0.9,0.397,0.714,0.277);
INSERT INTO [Players_Pre] VALUES (583,'Glenn','Martton',0,3,30,82,220,'6-10','Dorstone College',1,19,0,0,0,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,83.0,100.0,77,92,95,67,62,77,71,35,88,23,8,6,43,23,20,52,52,36,36,43,43,54,54,9,9,41,41,25,25,73,73,50,50,34,34,62,62,48,48,42,42,40,40,48,48,39,39,3.9,1.2,0.5,0.2,0.2,0.7,0.385,0.639,0.243);
INSERT INTO [Players_Pre] VALUES (584,'Lucas','Fennmore',0,4,34,81,222,'6-9','Southern Quarshire',1,46,0,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,93.0,100.0,71,86,83,38,82,46,78,29,52,90,4,16,38,38,4,42,42,40,40,40,40,50,50,6,6,55,55,5,5,72,72,50,50,30,30,55,55,39,39,45,45,36,36,49,49,34,34,3.1,2.1,0.3,0.2,0.2,0.6,0.453,0.567,0.067);
INSERT INTO [Players_Pre] VALUES (585,'Dale','Kendwood',0,5,24,83,279,'6-11','Fenmore University',1,53,0,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,99.0,100.0,46,69,79,95,58,61,24,19,83,47,4,20,21,51,4,51,51,52,52,62,62,55,55,12,12,72,72,6,6,77,77,53,53,26,26,52,52,38,38,56,56,39,39,54,54,33,33,3.1,3.1,0.9,0.1,0.5,0.8,0.513,0.546,0.071);
INSERT INTO [Players_Pre] VALUES (586,'Rimius','Sabietis',0,1,28,77,155,'6-5','Latvia',20,5,0,0,0,0,0,5,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,92.0,100.0,75,95,42,62,22,83,57,40,74,92,9,1,51,17,22,52,52,31,31,46,46,49,49,8,8,36,36,28,28,76,76,44,44,38,38,68,68,63,63,32,32,57,57,54,54,46,46,3.4,0.9,1.4,0.2,0.2,0.9,0.372,0.665,0.298);
INSERT INTO [Players_Pre] VALUES (587,'Rudipe','Navarro',0,2,26,75,208,'6-3','Puerto Rico',23,6,0,0,0,0,0,3,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,0,81.0,100.0,45,81,44,50,58,88,46,20,70,13,9,7,40,13,31,40,40,31,31,45,45,51,51,7,7,39,39,30,30,77,77,45,45,36,36,66,66,48,48,30,30,42,42,54,54,39,39,4.7,0.5,0.6,0.4,0.1,0.8,0.378,0.651,0.316);
INSERT INTO [Players_Pre] VALUES (588,'Julian','Martlow',0,3,28,77,229,'6-5','Southern Harcliff',1,39,0,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,68.0,100.0,45,93,48,18,35,45,49,75,44,35,13,5,42,19,21,57,57,38,38,49,49,49,49,11,11,51,51,28,28,80,80,51,51,36,36,67,67,48,48,43,43,43,43,58,58,47,47,5.5,2.0,0.9,0.5,0.2,1.0,0.399,0.693,0.255);
INSERT INTO [Players_Pre] VALUES (589,'Devin','Saxman',0,4,26,81,234,'6-9','Eastern Mardale',1,52,0,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,100.0,100.0,86,80,63,46,24,85,36,64,19,35,8,13,32,38,9,59,59,50,50,57,57,55,55,9,9,64,64,12,12,83,83,54,54,35,35,61,61,39,39,59,59,38,38,50,50,38,38,3.9,2.9,0.6,0.1,0.5,0.8,0.452,0.607,0.147);
INSERT INTO [Players_Pre] VALUES (590,'Lamar','Pellland',0,5,24,86,253,'7-2','Central Wesview',1,32,0,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,94.0,100.0,81,75,78,59,45,24,64,45,23,45,5,20,16,54,5,54,54,54,54,51,51,55,55,13,13,66,66,7,7,79,79,52,52,27,27,55,55,34,34,58,58,37,37,48,48,34,34,3.8,2.5,0.6,0.3,0.4,0.8,0.51,0.533,0.083);
INSERT INTO [Players_Pre] VALUES (591,'Spencer','Wickby',500,1,20,74,161,'6-2','Northern Fencliff',1,25,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,94,98,88,24,14,53,84,80,75,41,13,0,49,18,20,47,59,30,40,40,50,48,60,7,7,32,43,25,35,74,74,44,57,34,44,68,77,57,67,31,44,58,68,47,59,47,57,7.6,1.1,4.8,0.6,0.0,2.1,0.36,0.674,0.26);
INSERT INTO [Players_Pre] VALUES (592,'Micah','Brocklow',500,2,22,79,185,'6-7','Western Harleigh',1,12,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,66.0,100.0,94,69,84,6,68,74,72,38,78,19,15,2,41,11,31,48,55,32,43,40,50,45,55,6,6,35,44,28,35,72,72,46,58,35,43,65,74,54,64,30,41,42,51,48,57,44,52,8.0,1.2,2.2,0.8,0.2,1.5,0.374,0.644,0.295);
INSERT INTO [Players_Pre] VALUES (593,'Bruce','Caldner',500,3,21,79,224,'6-7','Eastern Belford',1,39,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,60.0,100.0,51,85,77,50,34,38,46,93,66,22,13,8,37,22,20,40,52,32,44,48,63,45,55,9,9,41,56,25,41,74,74,47,63,34,48,62,72,43,56,39,52,41,52,54,69,36,50,10.7,2.4,2.0,0.4,0.2,1.7,0.379,0.642,0.231);
INSERT INTO [Players_Pre] VALUES (594,'Shane','Ashwood',500,4,19,81,253,'6-9','Eastern Lanhurst',1,52,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,73.0,100.0,85,82,59,76,28,60,85,94,30,69,6,14,34,40,6,59,75,58,70,53,65,62,76,12,12,59,74,16,31,82,82,53,71,37,51,62,74,40,55,55,67,39,55,56,73,41,60,11.9,6.5,1.5,0.6,1.5,1.6,0.499,0.641,0.182);
INSERT INTO [Players_Pre] VALUES (595,'Shawn','Calder',500,5,19,81,252,'6-9','Dorstone College',1,51,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,86.0,100.0,87,74,89,48,36,28,15,86,54,83,7,23,17,53,0,45,51,48,54,40,45,45,51,8,8,55,62,2,8,75,75,52,59,23,30,45,51,32,38,51,58,33,40,46,52,30,37,8.4,5.5,0.8,0.2,1.1,1.2,0.512,0.459,0.0);
INSERT INTO [Players_Pre] VALUES (596,'Douglas','Quillham',500,1,20,74,171,'6-2','none',1,23,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,97.0,100.0,78,79,75,93,38,47,62,58,39,84,11,0,51,16,22,48,69,30,46,47,62,53,73,7,7,33,53,25,42,73,73,44,60,35,50,67,84,56,76,30,50,50,65,48,64,43,62,9.0,1.3,3.6,0.6,0.1,1.9,0.363,0.681,0.247);
INSERT INTO [Players_Pre] VALUES (597,'Fred','Vickman',500,2,22,74,205,'6-2','Corshire University',1,23,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,74.0,100.0,76,87,55,65,44,93,28,89,26,18,9,0,52,10,29,40,60,30,53,40,61,50,69,8,8,35,58,28,51,76,76,44,65,37,59,65,81,49,72,30,50,38,58,55,70,38,61,11.4,1.8,1.8,0.5,0.0,1.7,0.367,0.636,0.28);
INSERT INTO [Players_Pre] VALUES (598,'Aaron','Trebridge',500,3,20,81,215,'6-9','Northern Fencliff',1,31,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,83.0,100.0,60,80,92,48,86,77,95,39,13,34,11,11,39,21,18,44,60,36,50,44,61,47,65,6,6,43,64,23,41,74,74,49,66,35,49,65,82,43,62,38,59,35,56,46,66,40,57,7.5,3.0,1.0,0.4,0.4,1.1,0.418,0.632,0.226);
INSERT INTO [Players_Pre] VALUES (599,'Andre','Morhart',500,4,20,80,242,'6-8','Central Selshire',1,22,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,78.0,100.0,64,81,48,77,85,38,27,57,5,60,5,11,35,41,8,45,58,45,56,46,63,45,59,10,10,53,65,9,20,78,78,49,65,30,46,59,73,36,52,45,57,32,45,47,60,38,51,8.0,4.6,0.6,0.4,0.9,1.1,0.406,0.588,0.107);
INSERT INTO [Players_Pre] VALUES (600,'Oscar','Kendick',500,5,20,82,246,'6-10','Western Falwyn',1,54,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,82.0,100.0,86,75,81,13,49,44,84,29,27,75,2,19,24,53,2,63,72,63,71,61,67,53,63,13,13,73,82,8,17,79,79,55,63,28,36,53,62,36,43,68,76,38,46,54,61,37,45,11.1,9.8,1.7,0.3,1.8,1.6,0.505,0.533,0.098);
INSERT INTO [Players_Pre] VALUES (601,'Carter','Jastton',500,1,20,72,155,'6-0','Ravview State',1,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,89.0,100.0,66,67,68,69,94,32,64,76,8,91,15,0,50,15,20,58,77,32,48,57,80,52,75,11,11,36,51,30,44,82,82,46,62,39,56,70,85,66,90,33,52,60,75,52,68,54,70,9.8,1.7,4.9,1.1,0.2,2.3,0.368,0.683,0.32);
INSERT INTO [Players_Pre] VALUES (602,'Justin','Prytwick',500,2,19,74,216,'6-2','Ardstone College',1,14,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,99.0,100.0,59,93,73,83,44,31,95,46,42,94,12,0,48,12,28,50,63,33,46,43,53,55,66,9,9,36,47,31,40,74,74,46,60,36,47,72,85,50,59,33,46,41,54,51,61,42,52,9.7,2.1,2.2,0.4,0.3,1.6,0.377,0.712,0.321);
INSERT INTO [Players_Pre] VALUES (603,'Quentin','Caldwood',500,3,19,78,209,'6-6','Falview College',1,12,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,63.0,100.0,76,95,40,76,84,62,29,53,54,66,7,9,44,22,18,57,68,38,46,52,62,58,66,12,12,44,53,29,38,80,80,48,58,35,42,63,74,51,59,42,51,46,55,54,61,43,50,10.8,3.7,2.9,0.6,0.6,1.9,0.418,0.625,0.279);
INSERT INTO [Players_Pre] VALUES (604,'Felix','Stedham',500,4,21,83,232,'6-11','Glenhurst College',1,36,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,61.0,100.0,52,76,73,83,71,56,28,39,12,12,3,11,38,41,7,42,50,40,49,40,51,50,57,9,9,51,59,5,15,72,72,49,56,32,40,55,65,33,43,45,55,32,40,42,52,35,43,7.1,4.8,0.7,0.2,0.5,1.0,0.401,0.578,0.049);
INSERT INTO [Players_Pre] VALUES (605,'Marcus','Thornford',500,5,22,83,283,'6-11','Quarshire University',1,48,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,60.0,100.0,93,72,51,22,53,75,77,12,52,51,6,20,17,55,2,46,53,55,60,59,64,57,63,8,8,60,66,6,12,76,76,55,60,26,33,51,59,35,41,60,66,33,41,49,56,34,40,8.7,7.2,0.9,0.3,1.4,1.2,0.518,0.508,0.085);
INSERT INTO [Players_Pre] VALUES (606,'Darnell','Garrfield',500,1,19,75,186,'6-3','Eastern Torridge',1,14,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,84.0,100.0,54,74,63,64,78,11,86,47,26,82,9,4,45,17,25,54,75,32,48,45,60,55,71,13,13,36,52,28,46,74,74,43,63,39,54,71,89,68,82,34,53,64,77,54,75,52,70,12.0,2.0,5.7,1.0,0.2,2.7,0.387,0.737,0.26);
INSERT INTO [Players_Pre] VALUES (607,'Frank','Ulmcott',500,2,20,80,216,'6-8','Northern Yarcliff',1,17,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,80.0,100.0,72,81,68,39,38,40,64,25,44,17,12,2,52,8,26,44,55,32,42,49,62,47,59,8,8,38,53,31,41,77,77,44,56,35,48,67,78,48,63,32,43,45,54,54,67,38,53,10.4,1.5,2.4,0.4,0.1,1.7,0.364,0.645,0.335);
INSERT INTO [Players_Pre] VALUES (608,'Reggie','Jastwick',500,3,19,81,221,'6-9','Southern Corcliff',1,36,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,68.0,100.0,95,93,66,44,34,25,14,46,36,55,11,11,37,21,20,47,54,39,45,55,63,54,59,10,10,43,48,26,34,79,79,48,55,33,41,63,69,44,49,39,46,41,49,54,59,38,43,10.6,3.4,2.0,0.5,0.5,1.6,0.398,0.66,0.241);
INSERT INTO [Players_Pre] VALUES (609,'Barry','Ramsfield',500,4,20,81,248,'6-9','Tamleigh Tech',1,21,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,80.0,100.0,87,87,94,73,33,38,43,18,45,60,8,13,29,42,8,60,74,50,59,58,69,58,69,9,9,59,68,16,26,82,82,54,65,35,45,61,75,36,45,52,63,41,54,53,63,36,49,10.2,6.1,2.2,0.3,1.1,1.7,0.466,0.614,0.147);
INSERT INTO [Players_Pre] VALUES (610,'Albert','Wickwell',500,5,21,84,272,'7-0','Eastern Keswyn',1,37,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,93.0,100.0,47,80,52,56,78,64,44,16,24,23,2,21,20,57,0,48,65,51,67,46,61,49,69,9,9,61,77,2,22,77,77,50,67,23,37,50,68,32,50,54,70,33,49,50,65,31,48,10.5,6.4,0.9,0.3,1.1,1.4,0.481,0.478,0.0);
INSERT INTO [Players_Pre] VALUES (611,'Darius','Lowrridge',500,1,21,75,174,'6-3','Norridge Tech',1,4,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,100.0,100.0,97,65,67,53,44,14,78,77,59,13,14,1,43,21,21,45,54,31,38,52,60,56,65,11,11,33,40,29,37,79,79,45,53,35,41,71,80,63,71,33,40,54,60,51,57,42,49,11.0,0.7,4.0,0.7,0.1,2.2,0.361,0.711,0.281);
INSERT INTO [Players_Pre] VALUES (612,'Donald','Dunton',500,2,21,74,194,'6-2','Falview College',1,22,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,70.0,100.0,77,74,72,93,83,91,25,46,37,65,9,0,57,9,25,40,52,31,47,52,70,54,67,7,7,39,54,28,43,78,78,44,56,38,52,68,83,48,60,34,46,38,53,56,71,42,53,11.5,1.8,1.7,0.5,0.1,1.6,0.376,0.655,0.25);
INSERT INTO [Players_Pre] VALUES (613,'Caleb','Ulmwick',500,3,21,82,222,'6-10','Bramstone Tech',1,12,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,62.0,100.0,72,91,76,40,12,46,64,69,9,90,10,5,41,21,23,52,62,36,48,55,66,53,64,12,12,46,54,28,37,75,75,48,58,36,49,64,77,50,60,44,56,42,51,52,64,39,50,10.5,3.8,2.3,0.4,0.4,1.7,0.389,0.634,0.301);
INSERT INTO [Players_Pre] VALUES (614,'Hector','Thornby',500,4,22,81,248,'6-9','Western Cormore',1,21,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,73.0,100.0,73,80,61,80,74,34,61,70,62,88,6,16,37,38,3,53,68,49,68,45,62,51,68,9,9,52,65,10,30,76,76,50,68,33,49,62,79,37,51,53,68,38,52,49,69,34,51,9.2,5.2,1.3,0.3,1.1,1.4,0.442,0.649,0.102);
INSERT INTO [Players_Pre] VALUES (615,'Sean','Pennfield',500,5,19,82,277,'6-10','Melmore State',1,44,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,64.0,100.0,54,93,74,60,43,45,91,29,82,80,5,21,20,52,2,54,69,60,77,53,67,56,70,9,9,63,79,6,23,75,75,51,69,26,39,49,64,31,46,54,69,36,53,43,61,33,47,7.5,7.4,1.1,0.2,1.6,1.2,0.511,0.486,0.06);
INSERT INTO [Players_Pre] VALUES (616,'Leon','Newbham',500,1,21,75,189,'6-3','Southern Lormore',1,14,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,88.0,100.0,59,76,87,16,32,76,91,83,48,23,10,0,50,18,22,52,60,31,39,44,54,55,62,10,10,38,44,28,36,80,80,46,54,37,47,69,76,57,66,32,40,54,60,51,57,46,55,9.8,1.6,4.2,0.6,0.1,2.1,0.381,0.682,0.286);
INSERT INTO [Players_Pre] VALUES (617,'Elon','Golari',500,2,21,76,210,'6-4','Israel',19,22,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,81.0,100.0,95,84,64,29,50,50,77,78,56,94,10,3,45,11,31,58,69,35,42,59,67,50,58,11,11,42,52,32,41,79,79,50,57,38,48,69,77,58,70,34,45,53,60,61,73,52,61,13.4,3.0,3.8,1.0,0.3,2.3,0.374,0.695,0.338);
INSERT INTO [Players_Pre] VALUES (618,'Darnell','Blaywick',500,3,22,77,203,'6-5','Western Wesstone',1,29,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,95.0,100.0,93,93,61,54,82,60,67,39,67,54,8,5,49,17,21,50,69,40,54,59,74,50,62,11,11,50,67,26,45,77,77,49,67,35,52,68,81,47,61,44,57,44,60,61,77,44,62,14.3,4.1,2.8,0.8,0.6,2.1,0.382,0.677,0.255);
INSERT INTO [Players_Pre] VALUES (619,'Calvin','Prytfield',500,4,20,81,233,'6-9','Ravdale College',1,24,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,67.0,100.0,89,74,60,32,35,71,42,67,18,22,8,17,23,43,9,40,47,40,47,41,50,45,51,9,9,51,60,10,19,75,75,50,56,30,38,59,65,36,44,48,55,32,41,46,54,35,42,8.5,4.5,0.7,0.3,0.6,1.2,0.448,0.601,0.077);
INSERT INTO [Players_Pre] VALUES (620,'Jamal','Blaylow',500,5,21,82,283,'6-10','Weswyn Tech',1,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,88.0,100.0,78,66,56,39,24,90,49,75,9,79,5,19,16,57,3,49,66,47,62,52,76,54,72,9,9,60,82,6,21,74,74,53,68,26,46,51,68,34,50,58,74,33,52,40,58,33,52,4.4,6.6,0.6,0.2,1.0,0.8,0.502,0.508,0.062);
INSERT INTO [Players_Pre] VALUES (621,'Colin','Pellland',500,1,22,76,172,'6-4','Western Roshaven',1,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,71.0,100.0,69,68,43,63,46,12,52,57,54,91,12,1,47,16,24,51,64,32,47,51,67,55,71,8,8,37,56,28,41,74,74,45,60,35,50,72,91,63,81,31,48,57,76,50,66,42,55,8.9,1.2,4.2,0.5,0.3,2.1,0.34,0.728,0.268);
INSERT INTO [Players_Pre] VALUES (622,'Harold','Tullhart',500,2,22,77,196,'6-5','Southern Havmore',1,15,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,96.0,100.0,95,75,92,64,45,38,29,16,6,35,12,6,47,8,27,48,66,30,49,43,63,45,62,6,6,35,52,31,52,75,75,46,62,35,51,65,84,48,64,30,44,38,58,49,66,40,58,8.6,1.5,1.8,0.4,0.2,1.4,0.36,0.637,0.291);
INSERT INTO [Players_Pre] VALUES (623,'Cody','Wendlow',500,3,20,82,198,'6-10','Brammont University',1,30,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,0,0,100.0,100.0,79,78,57,40,56,70,85,46,12,90,10,7,43,18,22,53,75,42,59,56,73,58,73,12,12,49,71,29,47,83,83,52,70,37,59,65,88,56,77,46,64,48,69,54,71,45,67,11.2,4.5,3.4,0.8,0.7,2.0,0.408,0.656,0.292);
INSERT INTO [Players_Pre] VALUES (624,'Carlos','Ortfield',500,4,22,83,218,'6-11','Central Valwyn',1,52,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,91.0,100.0,60,68,59,26,43,88,69,22,38,38,7,11,38,37,7,44,52,45,52,45,53,49,59,9,9,53,61,9,18,74,74,51,57,30,36,55,64,34,40,47,57,36,43,42,48,32,41,6.8,5.3,1.3,0.2,0.8,1.2,0.405,0.534,0.074);
INSERT INTO [Players_Pre] VALUES (625,'Antoine','Galemore',500,5,19,82,259,'6-10','Lanview Tech',1,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,88.0,100.0,49,98,78,44,63,88,18,33,21,17,4,21,17,53,5,45,53,45,52,40,46,45,52,6,6,56,63,3,11,73,73,50,58,25,33,47,54,30,38,53,63,31,38,43,50,31,39,7.5,6.5,0.4,0.1,0.9,1.0,0.458,0.481,0.033);
INSERT INTO [Players_Pre] VALUES (626,'Mark','Radby',500,1,19,75,185,'6-3','Western Oakmont',1,18,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,60.0,100.0,53,89,41,62,28,16,68,18,68,92,10,3,45,20,22,43,59,31,51,45,63,45,62,9,9,36,57,25,40,76,76,43,65,37,56,68,88,55,72,32,47,52,67,51,72,40,64,9.4,1.2,3.7,0.4,0.2,2.0,0.364,0.656,0.26);
INSERT INTO [Players_Pre] VALUES (627,'Andre','Morton',500,2,22,76,196,'6-4','Dalmore College',1,18,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,98.0,100.0,77,65,60,30,46,80,43,53,57,49,13,4,45,10,28,63,69,36,43,57,63,59,66,12,12,39,45,31,37,80,80,49,57,41,49,76,83,65,71,34,41,52,60,66,73,55,64,15.5,2.4,3.8,1.2,0.5,2.5,0.425,0.773,0.298);
INSERT INTO [Players_Pre] VALUES (628,'Lewis','Ashby',500,3,22,81,221,'6-9','Mardale University',1,17,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,77.0,100.0,97,74,73,5,69,45,62,59,58,70,8,7,47,17,21,45,57,36,54,51,68,51,70,11,11,42,57,23,41,75,75,46,59,34,47,65,78,47,64,40,53,42,58,54,72,42,61,10.4,3.1,1.9,0.7,0.4,1.6,0.359,0.658,0.251);
INSERT INTO [Players_Pre] VALUES (629,'Jesse','Stedland',500,4,19,81,231,'6-9','Western Oakmont',1,39,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,85.0,100.0,70,99,71,8,26,32,31,33,56,81,8,12,29,42,9,51,58,55,64,54,64,49,59,9,9,54,63,14,24,81,81,52,63,33,41,65,75,38,49,51,60,37,47,50,59,40,49,9.9,5.4,1.2,0.4,1.3,1.4,0.462,0.656,0.137);
INSERT INTO [Players_Pre] VALUES (630,'Wade','Saxton',500,5,21,82,269,'6-10','Glenridge University',1,51,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,85.0,100.0,76,97,53,35,66,73,78,33,79,59,6,20,17,55,2,46,68,50,71,51,71,48,68,10,10,68,88,7,24,80,80,51,67,29,47,48,67,32,54,63,80,33,55,51,66,33,52,10.7,8.2,1.0,0.3,1.1,1.4,0.525,0.502,0.05);
INSERT INTO [Players_Pre] VALUES (631,'Ralph','Pennman',500,1,21,72,175,'6-0','Western Kesleigh',1,24,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,87.0,100.0,96,87,71,91,22,45,72,42,34,59,14,0,41,20,25,54,73,31,50,43,59,46,64,8,8,36,52,27,42,73,73,42,64,36,54,70,91,61,81,32,51,58,74,57,73,52,67,13.1,1.1,4.4,1.0,0.2,2.4,0.335,0.723,0.249);
INSERT INTO [Players_Pre] VALUES (632,'Shawn','Quillcott',500,2,22,77,206,'6-5','Central Wesview',1,19,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,75.0,100.0,91,77,43,71,46,51,11,93,48,93,12,2,44,11,31,49,69,34,55,52,72,49,69,9,9,38,59,32,52,81,81,47,70,36,53,70,90,54,76,32,46,47,63,60,83,43,58,13.6,1.7,3.1,0.7,0.3,2.2,0.387,0.715,0.348);
INSERT INTO [Players_Pre] VALUES (633,'James','Newbridge',500,3,19,77,200,'6-5','Northern Harcliff',1,19,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,98.0,100.0,58,86,57,25,8,95,51,30,33,49,11,9,43,20,17,49,59,39,51,60,70,58,69,11,11,49,60,30,42,77,77,53,68,39,52,68,83,48,58,42,55,41,52,61,74,49,59,13.6,4.0,2.3,0.9,0.6,2.0,0.441,0.651,0.317);
INSERT INTO [Players_Pre] VALUES (634,'Donald','Merrridge',500,4,22,83,245,'6-11','Western Belhaven',1,54,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,83.0,100.0,97,68,55,73,85,53,28,78,78,77,4,12,41,40,3,50,63,43,61,51,64,48,65,6,6,50,69,5,20,74,74,51,71,33,50,56,72,33,50,49,64,36,52,42,62,34,47,5.9,5.0,1.0,0.4,0.7,1.0,0.45,0.535,0.053);
INSERT INTO [Players_Pre] VALUES (635,'Sergn','Morcia',500,5,21,82,256,'6-10','Spain',17,40,0,0,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,60.0,100.0,62,80,65,51,50,24,88,33,64,76,1,23,19,57,0,56,61,61,68,63,70,60,68,10,10,65,72,5,12,82,82,54,59,30,36,57,63,34,39,65,72,39,46,51,56,36,43,9.2,8.4,1.8,0.5,1.6,1.5,0.554,0.577,0.0);
INSERT INTO [Players_Pre] VALUES (636,'Louis','Garrford',500,1,22,75,170,'6-3','Southern Pelhurst',1,23,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,66,79,92,95,37,62,93,84,32,94,11,3,46,16,24,59,72,32,41,57,67,57,71,12,12,37,49,32,46,77,77,44,55,37,49,74,87,61,75,34,44,65,76,52,61,46,59,10.5,1.4,6.0,0.6,0.2,2.6,0.375,0.748,0.332);
INSERT INTO [Players_Pre] VALUES (637,'Michael','Morridge',500,2,20,77,201,'6-5','Western Keshaven',1,20,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,79.0,100.0,52,70,61,73,95,68,19,50,61,94,14,4,48,8,26,40,58,31,45,41,59,45,58,6,6,35,50,28,44,72,72,44,57,35,47,67,82,52,69,32,48,44,61,48,59,39,52,7.9,1.7,2.5,0.5,0.2,1.6,0.344,0.677,0.299);
INSERT INTO [Players_Pre] VALUES (638,'Eric','Prytfield',500,3,21,81,199,'6-9','Southern Norstone',1,13,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0,68.0,100.0,66,93,57,55,30,12,63,74,12,95,12,5,38,22,23,45,52,32,43,45,57,47,57,9,9,40,49,22,31,76,76,48,60,33,44,64,72,44,54,39,47,36,46,48,56,39,48,8.7,2.7,1.1,0.6,0.2,1.3,0.351,0.648,0.239);
INSERT INTO [Players_Pre] VALUES (639,'Greg','Ashwell',500,4,20,80,227,'6-8','Eastern Keswyn',1,54,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,94.0,100.0,89,68,93,90,34,67,35,86,86,40,6,15,28,43,8,54,70,43,60,51,75,49,64,10,10,55,75,13,36,75,75,50,69,31,55,58,75,34,50,47,70,39,60,49,69,36,54,9.8,5.2,1.9,0.2,0.8,1.6,0.453,0.553,0.128);
INSERT INTO [Players_Pre] VALUES (640,'Mark','Newbman',500,5,19,82,251,'6-10','Lanshire University',1,40,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,84.0,100.0,50,83,83,33,48,70,26,22,82,23,5,23,14,54,4,49,55,56,62,40,45,48,53,6,6,59,67,1,7,76,76,50,57,27,33,49,56,30,35,55,60,34,42,41,47,31,38,5.7,6.4,0.7,0.3,1.4,0.9,0.518,0.483,0.031);
INSERT INTO [Players_Pre] VALUES (641,'Mickaut','Dubois',500,1,21,77,157,'6-5','France',8,10,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,92.0,100.0,74,79,47,37,19,50,14,23,9,30,12,3,43,17,25,53,68,33,49,58,75,51,70,13,13,36,51,30,47,78,78,46,59,37,55,76,91,66,84,34,51,62,77,55,73,54,69,12.7,1.4,5.3,0.9,0.3,2.6,0.392,0.746,0.274);
INSERT INTO [Players_Pre] VALUES (642,'Charles','Ashwick',500,2,19,77,222,'6-5','Eastern Norwood',1,14,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,66.0,100.0,49,70,67,89,38,16,78,66,22,69,10,2,48,12,28,47,66,30,48,47,59,46,59,6,6,35,52,29,42,74,74,44,63,36,50,65,79,52,71,31,50,41,56,54,70,42,56,11.4,0.9,1.8,0.6,0.2,1.7,0.372,0.664,0.302);
INSERT INTO [Players_Pre] VALUES (643,'Rafe','Caldales',500,3,22,78,206,'6-6','Argentina',2,36,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,79.0,100.0,98,81,93,95,53,11,13,33,52,18,12,8,43,20,17,63,77,39,59,53,68,57,75,12,12,49,68,26,42,81,81,49,63,37,52,66,82,54,69,43,61,44,59,64,84,48,63,14.7,4.3,2.2,0.7,0.5,2.0,0.406,0.667,0.243);
INSERT INTO [Players_Pre] VALUES (644,'Frank','Hollisstead',500,4,22,82,242,'6-10','Eastern Lorview',1,55,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,77.0,100.0,76,79,66,92,42,89,92,92,18,17,4,11,37,40,8,62,73,57,65,49,59,51,61,13,13,56,65,11,20,77,77,54,62,33,42,62,71,40,47,58,70,42,51,52,63,38,47,10.0,6.7,2.4,0.4,1.5,1.7,0.445,0.632,0.102);
INSERT INTO [Players_Pre] VALUES (645,'Kendall','Nashick',500,5,21,82,278,'6-10','Southern Ravview',1,37,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,92.0,100.0,71,80,46,64,39,30,81,66,41,71,6,20,18,56,0,40,47,45,53,49,55,45,52,6,6,55,62,1,7,72,72,50,57,26,33,45,53,32,39,54,59,30,37,40,45,30,38,5.9,6.2,0.2,0.1,0.8,0.8,0.502,0.46,0.0);
INSERT INTO [Players_Pre] VALUES (646,'Max','Ramsfield',500,1,20,72,157,'6-0','Faldale State',1,23,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,62.0,100.0,95,99,91,65,18,77,74,18,89,38,12,0,45,18,25,43,57,30,45,40,61,45,63,9,9,32,52,25,44,73,73,42,62,36,52,65,82,55,77,30,47,51,68,45,62,40,61,8.4,0.8,3.4,0.5,0.1,1.8,0.347,0.623,0.243);
INSERT INTO [Players_Pre] VALUES (647,'Carter','Merrers',500,2,19,78,217,'6-6','Ravview College',1,10,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,92.0,100.0,96,85,84,63,81,93,41,18,8,12,14,6,42,9,29,55,66,31,44,54,66,52,65,12,12,39,48,34,44,82,82,49,61,38,49,75,87,55,66,33,46,42,53,59,68,42,50,14.4,2.1,1.9,0.6,0.1,1.9,0.418,0.728,0.354);
INSERT INTO [Players_Pre] VALUES (648,'Kendall','Grovford',500,3,22,82,223,'6-10','Pelfield State',1,34,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1,1,1,85.0,100.0,87,73,52,61,23,25,35,58,13,22,9,10,36,22,23,50,69,41,58,53,70,60,79,14,14,51,74,29,50,81,81,51,72,39,55,65,80,57,73,43,60,47,65,60,80,49,68,13.1,4.3,2.9,0.8,0.6,2.1,0.423,0.642,0.295);
INSERT INTO [Players_Pre] VALUES (649,'Anthony','Saxfield',500,4,21,80,255,'6-8','Bramridge University',1,55,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,80.0,100.0,98,98,76,75,94,63,64,79,43,80,5,15,30,41,9,43,65,41,61,47,67,54,74,11,11,51,69,9,30,74,74,50,66,31,48,57,72,34,55,52,71,38,55,49,70,37,57,10.1,4.9,1.8,0.3,0.6,1.6,0.441,0.54,0.098);
INSERT INTO [Players_Pre] VALUES (650,'Caleb','Vandwick',500,5,19,86,267,'7-2','Dalmore College',1,40,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,95.0,100.0,95,67,87,39,13,91,42,12,40,34,1,23,22,54,0,48,65,45,59,46,61,47,62,6,6,61,78,3,18,76,76,50,64,25,41,45,59,30,46,50,64,32,45,44,61,30,48,7.8,6.6,0.5,0.1,0.8,1.0,0.486,0.433,0.0);
INSERT INTO [Players_Pre] VALUES (651,'Michael','Vickers',500,1,20,74,193,'6-2','Central Salridge',1,25,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,97.0,100.0,89,95,72,66,23,58,63,12,62,85,13,0,43,20,24,40,63,31,55,40,56,46,64,8,8,34,58,26,49,74,74,45,68,35,55,67,82,63,85,31,48,58,78,45,64,45,64,7.7,1.5,4.5,0.7,0.1,2.0,0.373,0.691,0.257);
INSERT INTO [Players_Pre] VALUES (652,'Branislav','Jelic',500,2,20,78,217,'6-6','Serbia',15,19,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,72.0,100.0,82,77,59,57,87,85,43,21,40,95,13,3,45,10,29,48,59,32,43,40,51,50,60,8,8,36,48,28,36,72,72,44,55,36,45,67,75,49,58,33,45,40,50,55,65,38,50,11.8,1.7,1.7,0.3,0.2,1.7,0.341,0.669,0.251);
INSERT INTO [Players_Pre] VALUES (653,'Patrick','Ashmore',500,3,21,80,197,'6-8','Western Ashwood',1,11,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,60.0,100.0,86,66,63,50,41,74,36,22,89,59,13,9,37,21,20,48,59,34,48,45,61,51,66,6,6,43,54,23,36,73,73,48,64,34,49,65,76,49,64,35,45,37,48,46,60,39,51,7.9,2.9,1.4,0.5,0.3,1.3,0.403,0.671,0.222);
INSERT INTO [Players_Pre] VALUES (654,'Troy','Rowlton',500,4,21,80,248,'6-8','Eastern Lorview',1,41,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,93.0,100.0,52,67,58,19,14,83,82,56,46,71,8,17,27,41,7,55,73,56,77,56,75,53,68,10,10,62,80,13,34,82,82,54,78,33,48,68,84,42,58,58,82,38,53,53,75,41,63,10.1,7.7,1.8,0.7,1.5,1.6,0.474,0.685,0.119);
INSERT INTO [Players_Pre] VALUES (655,'Lewis','Quillcott',500,5,21,82,253,'6-10','Brywood College',1,31,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,78.0,100.0,67,70,44,45,29,15,34,50,34,50,7,24,14,53,2,48,53,45,51,48,54,45,52,6,6,55,62,1,10,77,77,51,58,26,31,46,51,33,40,50,55,34,42,40,46,31,38,6.2,5.8,0.7,0.3,0.9,1.0,0.5,0.478,0.024);
INSERT INTO [Players_Pre] VALUES (656,'Paul','Pennlow',500,1,20,73,189,'6-1','Northern Fencliff',1,9,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,85.0,100.0,53,73,62,71,60,37,11,17,5,47,10,0,48,17,25,64,70,33,40,50,56,61,67,10,10,37,43,32,39,81,81,46,54,40,46,70,75,70,76,33,40,65,70,53,61,53,61,10.7,1.9,6.0,0.9,0.2,2.7,0.377,0.7,0.31);
INSERT INTO [Players_Pre] VALUES (657,'Evan','Holliser',500,2,20,80,197,'6-8','Southern Quarshire',1,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,97.0,100.0,72,65,84,58,25,93,27,19,50,59,15,4,47,8,26,40,49,32,39,46,54,54,62,10,10,37,48,31,42,77,77,45,55,37,44,66,74,51,58,35,46,47,54,54,64,45,56,12.2,2.3,3.0,0.8,0.2,2.0,0.374,0.649,0.324);
INSERT INTO [Players_Pre] VALUES (658,'Lame','Thiou',500,3,22,77,233,'6-5','Senegal',21,40,0,0,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,67.0,100.0,57,97,51,31,50,42,35,17,45,65,9,8,45,20,18,56,64,35,44,52,60,50,58,11,11,48,56,28,36,78,78,48,55,37,45,62,69,53,59,39,46,39,47,60,68,42,49,14.1,3.8,1.7,0.7,0.4,1.9,0.416,0.604,0.285);
INSERT INTO [Players_Pre] VALUES (659,'Greg','Kellcott',500,4,22,82,223,'6-10','Bramridge University',1,48,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,62.0,100.0,74,97,47,38,81,87,68,47,36,28,5,13,32,43,7,50,63,46,60,55,71,54,71,12,12,57,72,12,31,76,76,50,66,34,55,58,75,42,57,53,74,40,60,47,66,37,52,8.0,6.4,2.0,0.4,0.8,1.4,0.441,0.559,0.107);
INSERT INTO [Players_Pre] VALUES (660,'Joseph','Newbing',500,5,21,84,280,'7-0','Eastern Verhurst',1,43,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,99.0,100.0,78,77,59,35,77,42,23,70,43,28,2,25,14,54,5,41,56,48,58,43,53,53,65,7,7,56,68,5,19,75,75,53,63,26,40,53,65,32,44,55,69,31,46,43,54,31,43,5.7,6.3,0.2,0.1,0.9,0.8,0.507,0.541,0.025);
INSERT INTO [Players_Pre] VALUES (661,'Spencer','Fairman',500,1,19,77,164,'6-5','Central Havcliff',1,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,92.0,100.0,51,81,91,34,28,32,92,79,55,11,12,3,48,17,20,48,55,30,37,48,56,45,50,8,8,33,42,28,36,72,72,42,48,34,42,66,73,56,62,32,39,52,60,49,56,47,53,9.0,1.4,3.9,0.7,0.0,2.0,0.34,0.672,0.254);
INSERT INTO [Players_Pre] VALUES (662,'Valeea','Gallotto',500,2,22,79,218,'6-7','Italy',11,9,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,88.0,100.0,71,75,64,57,88,17,17,34,39,15,14,2,44,9,31,48,63,30,45,42,55,51,65,6,6,35,47,31,43,72,72,46,61,36,46,66,80,50,62,30,42,38,49,49,60,38,51,9.0,1.3,1.4,0.3,0.1,1.4,0.385,0.655,0.328);
INSERT INTO [Players_Pre] VALUES (663,'Jonah','Kellcott',500,3,19,80,228,'6-8','Western Fenview',1,41,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,85.0,100.0,83,70,47,95,93,11,85,75,41,89,12,10,34,23,21,48,61,36,48,50,61,54,63,10,10,47,61,26,39,78,78,49,62,35,45,67,79,50,63,41,55,38,50,48,61,38,49,8.1,4.2,1.6,0.5,0.4,1.3,0.418,0.688,0.25);
INSERT INTO [Players_Pre] VALUES (664,'Max','Ramsstead',500,4,21,83,228,'6-11','Northern Wesridge',1,41,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,89.0,100.0,76,73,80,57,5,42,61,84,89,14,6,11,37,40,6,61,82,52,75,51,69,58,79,9,9,59,73,16,32,79,79,53,67,33,51,66,83,41,63,56,71,40,59,51,71,41,57,10.6,6.5,1.6,0.5,1.3,1.5,0.471,0.654,0.133);
INSERT INTO [Players_Pre] VALUES (665,'Mario','Hollisridge',500,5,20,86,247,'7-2','none',1,47,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,64.0,100.0,51,88,86,43,88,46,93,85,62,63,6,24,17,52,1,53,76,54,72,41,62,50,73,8,8,59,76,3,25,73,73,54,76,27,46,48,66,34,50,57,72,33,53,42,57,34,56,5.5,7.0,0.7,0.3,1.3,0.9,0.513,0.459,0.042);
INSERT INTO [Players_Pre] VALUES (666,'Greg','Larkstead',500,1,20,73,179,'6-1','Lanview Tech',1,15,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,0,0,68.0,100.0,74,68,87,38,74,35,44,75,59,31,11,0,47,17,25,45,51,32,40,41,50,50,60,8,8,32,41,29,35,75,75,42,48,37,44,72,80,63,71,33,42,61,69,56,65,44,54,12.6,1.2,5.1,0.6,0.2,2.6,0.346,0.705,0.273);
INSERT INTO [Players_Pre] VALUES (667,'Edward','Trebham',500,2,20,76,214,'6-4','none',1,25,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,0,0,97.0,100.0,70,99,73,46,57,45,86,41,78,46,13,7,44,7,29,49,62,33,45,46,63,51,68,11,11,36,48,30,46,77,77,46,58,40,53,71,84,61,78,33,51,40,55,54,67,40,55,11.1,1.5,1.9,0.6,0.3,1.7,0.418,0.708,0.327);
INSERT INTO [Players_Pre] VALUES (668,'Ross','Lowrner',500,3,21,82,215,'6-10','Northern Galmont',1,6,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,0,99.0,100.0,47,76,87,11,9,60,16,27,17,24,7,10,42,18,23,41,49,36,46,40,46,45,52,9,9,40,48,22,30,72,72,49,56,34,43,65,72,46,53,37,44,35,43,46,55,37,45,8.4,2.5,0.9,0.4,0.4,1.2,0.38,0.675,0.226);
INSERT INTO [Players_Pre] VALUES (669,'Tony','Newbing',500,4,19,83,232,'6-11','Ketview University',1,45,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,80.0,100.0,84,86,66,32,6,79,83,66,72,37,4,12,40,41,3,51,69,47,66,48,65,51,68,9,9,59,74,8,23,75,75,48,65,32,51,57,75,34,46,48,61,36,51,53,71,38,56,11.5,6.3,1.2,0.6,0.9,1.5,0.426,0.545,0.08);
INSERT INTO [Players_Pre] VALUES (670,'Pioper','Dabalski',500,5,22,85,260,'7-1','Poland',25,50,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,1,1,67.0,100.0,95,85,95,6,38,20,70,23,5,15,4,21,19,52,4,53,71,54,70,53,73,52,71,7,7,61,85,3,23,79,79,55,71,27,48,52,70,35,55,63,87,34,53,51,71,34,55,9.8,8.0,1.0,0.2,1.3,1.3,0.507,0.496,0.017);
CREATE TABLE [Players_Post] (
  [PlayerID] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [LastName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [Position] INT DEFAULT 0,
  [Age] INT DEFAULT 0,
  [Height] INT DEFAULT 0,
  [Weight] INT DEFAULT 0,
  [DisplayHeight] TEXT COLLATE NOCASE,
  [College] TEXT COLLATE NOCASE,
  [Country] INT DEFAULT 0,
  [JerseyNum] INT DEFAULT 0,
  [InjuryID] INT DEFAULT 0,
  [TimeInjured] INT DEFAULT 0,
  [DraftRound] INT DEFAULT 0,
  [DraftPick] INT DEFAULT 0,
  [RightsHeld] INT DEFAULT 0,
  [ProExperience] INT DEFAULT 0,
  [ForeignExperience] INT DEFAULT 0,
  [ContractYears] INT DEFAULT 0,
  [ContractYear1] INT DEFAULT 0,
  [ContractYear2] INT DEFAULT 0,
  [ContractYear3] INT DEFAULT 0,
  [ContractYear4] INT DEFAULT 0,
  [ContractYear5] INT DEFAULT 0,
  [ContractYear6] INT DEFAULT 0,
  [ContractYear7] INT DEFAULT 0,
  [OptionYear1] INT DEFAULT 0,
  [OptionYear2] INT DEFAULT 0,
  [OptionYear3] INT DEFAULT 0,
  [OptionYear4] INT DEFAULT 0,
  [OptionYear5] INT DEFAULT 0,
  [OptionYear6] INT DEFAULT 0,
  [OptionYear7] INT DEFAULT 0,
  [BirdYears] INT DEFAULT 0,
  [CanBeExtended] BOOLEAN DEFAULT 0,
  [RookieOptionAvailable] BOOLEAN DEFAULT 0,
  [Exception] BOOLEAN DEFAULT 0,
  [DepthPG] BOOLEAN DEFAULT 0,
  [DepthSG] BOOLEAN DEFAULT 0,
  [DepthSF] BOOLEAN DEFAULT 0,
  [DepthPF] BOOLEAN DEFAULT 0,
  [DepthC] BOOLEAN DEFAULT 0,
  [Attitude] DOUBLE DEFAULT 0,
  [Motivation] DOUBLE DEFAULT 0,
  [Durability] INT DEFAULT 0,
  [Endurance] INT DEFAULT 0,
  [Consistency] INT DEFAULT 0,
  [Greed] INT DEFAULT 0,
  [Loyalty] INT DEFAULT 0,
  [Personality] INT DEFAULT 0,
  [PlayForWinner] INT DEFAULT 0,
  [PlayingTime] INT DEFAULT 0,
  [Popularity] INT DEFAULT 0,
  [WorkEthic] INT DEFAULT 0,
  [Drive] INT DEFAULT 0,
  [Dunk] INT DEFAULT 0,
  [Jumper] INT DEFAULT 0,
  [Post] INT DEFAULT 0,
  [Three] INT DEFAULT 0,
  [BBallIQ] INT DEFAULT 0,
  [BBallIQ_POT] INT DEFAULT 0,
  [Block] INT DEFAULT 0,
  [Block_POT] INT DEFAULT 0,
  [Defender] INT DEFAULT 0,
  [Defender_POT] INT DEFAULT 0,
  [Discipline] INT DEFAULT 0,
  [Discipline_POT] INT DEFAULT 0,
  [DrawFoul] INT DEFAULT 0,
  [DrawFoul_POT] INT DEFAULT 0,
  [DReb] INT DEFAULT 0,
  [DReb_POT] INT DEFAULT 0,
  [FG3] INT DEFAULT 0,
  [FG3_POT] INT DEFAULT 0,
  [FGD] INT DEFAULT 0,
  [FGD_POT] INT DEFAULT 0,
  [FGI] INT DEFAULT 0,
  [FGI_POT] INT DEFAULT 0,
  [FGJ] INT DEFAULT 0,
  [FGJ_POT] INT DEFAULT 0,
  [FT] INT DEFAULT 0,
  [FT_POT] INT DEFAULT 0,
  [Handling] INT DEFAULT 0,
  [Handling_POT] INT DEFAULT 0,
  [OReb] INT DEFAULT 0,
  [OReb_POT] INT DEFAULT 0,
  [Passing] INT DEFAULT 0,
  [Passing_POT] INT DEFAULT 0,
  [Scoring] INT DEFAULT 0,
  [Scoring_POT] INT DEFAULT 0,
  [Steal] INT DEFAULT 0,
  [Steal_POT] INT DEFAULT 0,
  [PPG] DOUBLE DEFAULT 0,
  [RPG] DOUBLE DEFAULT 0,
  [APG] DOUBLE DEFAULT 0,
  [SPG] DOUBLE DEFAULT 0,
  [BPG] DOUBLE DEFAULT 0,
  [TOPG] DOUBLE DEFAULT 0,
  [FGPct] DOUBLE DEFAULT 0,
  [FTPct] DOUBLE DEFAULT 0,
  [FG3PPct] DOUBLE DEFAULT 0
);
-- After the draft: the same players, the class taken two rounds deep in last season's order.
INSERT INTO [Players_Post] SELECT * FROM [Players_Pre];
UPDATE [Players_Post] SET [TeamID] = 1, [DraftRound] = 1, [DraftPick] = 1, [ContractYears] = 2, [ContractYear1] = 4019000, [ContractYear2] = 4320400, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 654;
UPDATE [Players_Post] SET [TeamID] = 16, [DraftRound] = 1, [DraftPick] = 2, [ContractYears] = 2, [ContractYear1] = 3595800, [ContractYear2] = 3865400, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 648;
UPDATE [Players_Post] SET [TeamID] = 13, [DraftRound] = 1, [DraftPick] = 3, [ContractYears] = 2, [ContractYear1] = 3229200, [ContractYear2] = 3471300, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 670;
UPDATE [Players_Post] SET [TeamID] = 10, [DraftRound] = 1, [DraftPick] = 4, [ContractYears] = 2, [ContractYear1] = 2911400, [ContractYear2] = 3129700, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 643;
UPDATE [Players_Post] SET [TeamID] = 15, [DraftRound] = 1, [DraftPick] = 5, [ContractYears] = 2, [ContractYear1] = 2636400, [ContractYear2] = 2834100, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 623;
UPDATE [Players_Post] SET [TeamID] = 22, [DraftRound] = 1, [DraftPick] = 6, [ContractYears] = 2, [ContractYear1] = 2394600, [ContractYear2] = 2574100, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 630;
UPDATE [Players_Post] SET [TeamID] = 26, [DraftRound] = 1, [DraftPick] = 7, [ContractYears] = 2, [ContractYear1] = 2186000, [ContractYear2] = 2349900, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 664;
UPDATE [Players_Post] SET [TeamID] = 3, [DraftRound] = 1, [DraftPick] = 8, [ContractYears] = 2, [ContractYear1] = 2002600, [ContractYear2] = 2152700, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 594;
UPDATE [Players_Post] SET [TeamID] = 18, [DraftRound] = 1, [DraftPick] = 9, [ContractYears] = 2, [ContractYear1] = 1840800, [ContractYear2] = 1978800, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 632;
UPDATE [Players_Post] SET [TeamID] = 2, [DraftRound] = 1, [DraftPick] = 10, [ContractYears] = 2, [ContractYear1] = 1748800, [ContractYear2] = 1879900, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 606;
UPDATE [Players_Post] SET [TeamID] = 8, [DraftRound] = 1, [DraftPick] = 11, [ContractYears] = 2, [ContractYear1] = 1661300, [ContractYear2] = 1785800, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 618;
UPDATE [Players_Post] SET [TeamID] = 9, [DraftRound] = 1, [DraftPick] = 12, [ContractYears] = 2, [ContractYear1] = 1578200, [ContractYear2] = 1696500, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 641;
UPDATE [Players_Post] SET [TeamID] = 23, [DraftRound] = 1, [DraftPick] = 13, [ContractYears] = 2, [ContractYear1] = 1499300, [ContractYear2] = 1611700, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 639;
UPDATE [Players_Post] SET [TeamID] = 11, [DraftRound] = 1, [DraftPick] = 14, [ContractYears] = 2, [ContractYear1] = 1424400, [ContractYear2] = 1531200, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 659;
UPDATE [Players_Post] SET [TeamID] = 17, [DraftRound] = 1, [DraftPick] = 15, [ContractYears] = 2, [ContractYear1] = 1353100, [ContractYear2] = 1454500, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 649;
UPDATE [Players_Post] SET [TeamID] = 7, [DraftRound] = 1, [DraftPick] = 16, [ContractYears] = 2, [ContractYear1] = 1285500, [ContractYear2] = 1381900, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 631;
UPDATE [Players_Post] SET [TeamID] = 12, [DraftRound] = 1, [DraftPick] = 17, [ContractYears] = 2, [ContractYear1] = 1221200, [ContractYear2] = 1312700, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 610;
UPDATE [Players_Post] SET [TeamID] = 5, [DraftRound] = 1, [DraftPick] = 18, [ContractYears] = 2, [ContractYear1] = 1160200, [ContractYear2] = 1247200, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 669;
UPDATE [Players_Post] SET [TeamID] = 24, [DraftRound] = 1, [DraftPick] = 19, [ContractYears] = 2, [ContractYear1] = 1107900, [ContractYear2] = 1190900, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 614;
UPDATE [Players_Post] SET [TeamID] = 14, [DraftRound] = 1, [DraftPick] = 20, [ContractYears] = 2, [ContractYear1] = 1063600, [ContractYear2] = 1143300, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 626;
UPDATE [Players_Post] SET [TeamID] = 29, [DraftRound] = 1, [DraftPick] = 21, [ContractYears] = 2, [ContractYear1] = 1021000, [ContractYear2] = 1097500, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 601;
UPDATE [Players_Post] SET [TeamID] = 27, [DraftRound] = 1, [DraftPick] = 22, [ContractYears] = 2, [ContractYear1] = 980200, [ContractYear2] = 1053700, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 633;
UPDATE [Players_Post] SET [TeamID] = 21, [DraftRound] = 1, [DraftPick] = 23, [ContractYears] = 2, [ContractYear1] = 941100, [ContractYear2] = 1011600, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 620;
UPDATE [Players_Post] SET [TeamID] = 19, [DraftRound] = 1, [DraftPick] = 24, [ContractYears] = 2, [ContractYear1] = 903400, [ContractYear2] = 971100, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 651;
UPDATE [Players_Post] SET [TeamID] = 20, [DraftRound] = 1, [DraftPick] = 25, [ContractYears] = 2, [ContractYear1] = 867200, [ContractYear2] = 932200, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 615;
UPDATE [Players_Post] SET [TeamID] = 25, [DraftRound] = 1, [DraftPick] = 26, [ContractYears] = 2, [ContractYear1] = 838500, [ContractYear2] = 901300, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 600;
UPDATE [Players_Post] SET [TeamID] = 6, [DraftRound] = 1, [DraftPick] = 27, [ContractYears] = 2, [ContractYear1] = 814300, [ContractYear2] = 875300, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 665;
UPDATE [Players_Post] SET [TeamID] = 30, [DraftRound] = 1, [DraftPick] = 28, [ContractYears] = 2, [ContractYear1] = 809300, [ContractYear2] = 869900, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 621;
UPDATE [Players_Post] SET [TeamID] = 28, [DraftRound] = 1, [DraftPick] = 29, [ContractYears] = 2, [ContractYear1] = 803400, [ContractYear2] = 863600, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 598;
UPDATE [Players_Post] SET [TeamID] = 4, [DraftRound] = 1, [DraftPick] = 30, [ContractYears] = 2, [ContractYear1] = 797600, [ContractYear2] = 857400, [RookieOptionAvailable] = 1 WHERE [PlayerID] = 628;
UPDATE [Players_Post] SET [TeamID] = 1, [DraftRound] = 2, [DraftPick] = 1, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 597;
UPDATE [Players_Post] SET [TeamID] = 16, [DraftRound] = 2, [DraftPick] = 2, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 650;
UPDATE [Players_Post] SET [TeamID] = 13, [DraftRound] = 2, [DraftPick] = 3, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 634;
UPDATE [Players_Post] SET [TeamID] = 10, [DraftRound] = 2, [DraftPick] = 4, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 617;
UPDATE [Players_Post] SET [TeamID] = 15, [DraftRound] = 2, [DraftPick] = 5, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 609;
UPDATE [Players_Post] SET [TeamID] = 22, [DraftRound] = 2, [DraftPick] = 6, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 627;
UPDATE [Players_Post] SET [TeamID] = 26, [DraftRound] = 2, [DraftPick] = 7, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 644;
UPDATE [Players_Post] SET [TeamID] = 3, [DraftRound] = 2, [DraftPick] = 8, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 642;
UPDATE [Players_Post] SET [TeamID] = 18, [DraftRound] = 2, [DraftPick] = 9, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 596;
UPDATE [Players_Post] SET [TeamID] = 2, [DraftRound] = 2, [DraftPick] = 10, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 612;
UPDATE [Players_Post] SET [TeamID] = 8, [DraftRound] = 2, [DraftPick] = 11, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 636;
UPDATE [Players_Post] SET [TeamID] = 9, [DraftRound] = 2, [DraftPick] = 12, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 667;
UPDATE [Players_Post] SET [TeamID] = 23, [DraftRound] = 2, [DraftPick] = 13, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 646;
UPDATE [Players_Post] SET [TeamID] = 11, [DraftRound] = 2, [DraftPick] = 14, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 622;
UPDATE [Players_Post] SET [TeamID] = 17, [DraftRound] = 2, [DraftPick] = 15, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 593;
UPDATE [Players_Post] SET [TeamID] = 7, [DraftRound] = 2, [DraftPick] = 16, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 629;
UPDATE [Players_Post] SET [TeamID] = 12, [DraftRound] = 2, [DraftPick] = 17, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 663;
UPDATE [Players_Post] SET [TeamID] = 5, [DraftRound] = 2, [DraftPick] = 18, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 647;
UPDATE [Players_Post] SET [TeamID] = 24, [DraftRound] = 2, [DraftPick] = 19, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 599;
UPDATE [Players_Post] SET [TeamID] = 14, [DraftRound] = 2, [DraftPick] = 20, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 635;
UPDATE [Players_Post] SET [TeamID] = 29, [DraftRound] = 2, [DraftPick] = 21, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 658;
UPDATE [Players_Post] SET [TeamID] = 27, [DraftRound] = 2, [DraftPick] = 22, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 613;
UPDATE [Players_Post] SET [TeamID] = 21, [DraftRound] = 2, [DraftPick] = 23, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 607;
UPDATE [Players_Post] SET [TeamID] = 19, [DraftRound] = 2, [DraftPick] = 24, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 660;
UPDATE [Players_Post] SET [TeamID] = 20, [DraftRound] = 2, [DraftPick] = 25, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 666;
UPDATE [Players_Post] SET [TeamID] = 25, [DraftRound] = 2, [DraftPick] = 26, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 605;
UPDATE [Players_Post] SET [TeamID] = 6, [DraftRound] = 2, [DraftPick] = 27, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 656;
UPDATE [Players_Post] SET [TeamID] = 30, [DraftRound] = 2, [DraftPick] = 28, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 637;
UPDATE [Players_Post] SET [TeamID] = 28, [DraftRound] = 2, [DraftPick] = 29, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 603;
UPDATE [Players_Post] SET [TeamID] = 4, [DraftRound] = 2, [DraftPick] = 30, [ContractYears] = 2, [ContractYear1] = 442114, [ContractYear2] = 679087, [RookieOptionAvailable] = 0 WHERE [PlayerID] = 653;
UPDATE [Players_Post] SET [TeamID] = 0 WHERE [TeamID] = 500;
CREATE TABLE [Nonplayers_Pre] (
  [NonPlayerID] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [LastName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [Age] INT DEFAULT 0,
  [Country] INT DEFAULT 0,
  [Coach] BOOLEAN DEFAULT 0,
  [GM] BOOLEAN DEFAULT 0,
  [CoachLevel] INT DEFAULT 0,
  [ContractYears] INT DEFAULT 0,
  [ContractPer] INT DEFAULT 0,
  [Ambition] INT DEFAULT 0,
  [Integrity] INT DEFAULT 0,
  [Greed] INT DEFAULT 0,
  [Personality] INT DEFAULT 0,
  [Discipline] INT DEFAULT 0,
  [PlayerPref] INT DEFAULT 0,
  [Rotation] INT DEFAULT 0,
  [OffPace] INT DEFAULT 0,
  [DefIntensity] INT DEFAULT 0,
  [CrashOffReb] INT DEFAULT 0,
  [CrashDefReb] INT DEFAULT 0,
  [ZoneD] INT DEFAULT 0,
  [FullCtD] INT DEFAULT 0,
  [Strategy] INT DEFAULT 0,
  [Strategy_POT] INT DEFAULT 0,
  [DevPlayers] INT DEFAULT 0,
  [DevPlayers_POT] INT DEFAULT 0,
  [EvalOff] INT DEFAULT 0,
  [EvalOff_POT] INT DEFAULT 0,
  [EvalDef] INT DEFAULT 0,
  [EvalDef_POT] INT DEFAULT 0,
  [EvalPot] INT DEFAULT 0,
  [EvalPot_POT] INT DEFAULT 0,
  [ProCoachWins] INT DEFAULT 0,
  [ProCoachLosses] INT DEFAULT 0,
  [ProCoachPlayoffs] INT DEFAULT 0,
  [ProCoachTitles] INT DEFAULT 0,
  [ProCoachExperience] INT DEFAULT 0,
  [DLCoachWins] INT DEFAULT 0,
  [DLCoachLosses] INT DEFAULT 0,
  [DLCoachPlayoffs] INT DEFAULT 0,
  [DLCoachTitles] INT DEFAULT 0,
  [DLCoachExperience] INT DEFAULT 0,
  [EuroCoachWins] INT DEFAULT 0,
  [EuroCoachLosses] INT DEFAULT 0,
  [EuroCoachPlayoffs] INT DEFAULT 0,
  [EuroCoachTitles] INT DEFAULT 0,
  [EuroCoachExperience] INT DEFAULT 0,
  [GMPlayoffs] INT DEFAULT 0,
  [GMTitles] INT DEFAULT 0,
  [GMWinSeasons] INT DEFAULT 0
);
INSERT INTO [Nonplayers_Pre] VALUES (1,'Xavier','Lowrford',1,44,1,0,1,0,1,2450000,5,3,6,1,10,9,2,4,10,4,3,3,2,59,70,48,55,74,80,67,74,61,66,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,4);
INSERT INTO [Nonplayers_Pre] VALUES (2,'Alex','Galeer',1,41,1,1,0,1,3,5350000,8,8,2,3,6,9,7,7,9,5,9,8,7,47,56,85,92,59,65,43,52,68,69,256,318,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (3,'Craig','Kirbton',1,40,1,1,0,2,3,500000,1,4,4,2,5,5,9,8,10,10,6,8,1,37,43,51,55,72,77,71,73,64,73,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (4,'Wade','Elmford',1,55,1,1,0,3,4,625000,10,8,3,6,5,6,3,10,4,7,10,8,8,38,53,57,64,73,77,68,79,62,73,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (5,'Clarence','Merrers',1,56,1,1,0,4,2,325000,3,2,5,1,5,9,1,6,2,9,6,8,4,52,54,33,35,65,76,26,30,55,63,0,0,0,0,8,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (6,'Ethan','Cranewood',2,46,1,0,1,0,1,3300000,3,7,5,6,10,10,2,3,5,3,7,5,2,60,72,64,76,90,99,42,44,61,68,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (7,'Marvin','Fennman',2,60,1,1,0,1,4,3250000,10,1,8,5,2,4,6,9,10,7,8,7,2,45,48,41,52,51,62,42,43,56,68,1205,763,7,0,24,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (8,'Vince','Dunson',2,36,1,1,0,2,1,1175000,8,7,5,3,6,6,2,4,3,1,5,9,10,40,41,41,55,64,75,64,65,34,49,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (9,'Rex','Tullstead',2,63,1,1,0,3,4,425000,9,7,5,1,7,6,1,3,5,1,2,2,6,76,87,29,33,57,68,42,56,54,59,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (10,'Stefan','Grovby',2,47,1,1,0,4,1,250000,3,6,2,8,4,3,2,10,8,5,1,9,6,28,39,59,68,60,63,24,29,52,67,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (11,'Jason','Eldby',3,34,1,0,1,0,1,2850000,7,1,4,10,9,10,3,8,6,2,10,1,7,67,79,76,79,40,50,77,92,43,56,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (12,'Adrian','Tullstead',3,54,1,1,0,1,3,5500000,5,3,1,6,6,8,4,8,5,8,3,2,8,66,74,43,55,58,66,60,74,79,82,744,568,0,0,16,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (13,'Elijah','Ashmore',3,49,1,1,0,2,4,625000,7,9,9,1,10,3,6,9,1,4,8,10,10,84,84,40,52,71,73,53,68,35,35,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (14,'Simon','Kirbridge',3,35,1,1,0,3,1,425000,2,7,5,3,2,1,1,7,8,3,8,10,3,38,44,36,38,77,83,47,47,35,50,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (15,'Alan','Radwood',3,57,1,1,0,4,1,250000,4,10,1,10,7,9,6,6,10,4,7,10,10,52,63,74,75,62,70,70,71,50,64,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (16,'Jaichell','Whitwell',4,52,3,0,1,0,3,3900000,10,6,3,10,8,5,7,10,7,9,9,7,6,51,52,58,71,89,99,75,88,84,95,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,2);
INSERT INTO [Nonplayers_Pre] VALUES (17,'Vernon','Saxfield',4,34,1,1,0,1,1,3850000,9,8,5,7,2,8,3,6,9,3,1,10,1,75,78,90,90,55,69,89,96,65,65,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (18,'Theo','Kellman',4,55,1,1,0,2,4,750000,4,4,10,6,8,5,2,9,4,1,9,9,7,30,41,76,78,77,86,39,54,65,66,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (19,'Philip','Elmson',4,42,1,1,0,3,1,650000,10,7,9,4,5,2,9,1,6,1,10,4,2,41,48,64,64,33,47,69,69,63,73,0,0,0,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (20,'Cedric','Grovmore',4,39,1,1,0,4,3,400000,8,6,8,2,3,9,6,4,7,5,5,1,6,61,63,46,51,35,46,46,47,38,45,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (21,'Earl','Pennlow',5,41,1,0,1,0,1,2300000,10,2,5,4,10,4,1,1,2,6,4,3,8,70,77,57,57,35,44,82,87,70,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (22,'Oscar','Grovmore',5,49,1,1,0,1,2,5100000,9,2,1,1,5,1,2,1,2,4,9,3,10,54,61,74,76,58,66,41,53,67,72,346,228,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (23,'Noah','Holliser',5,46,1,1,0,2,1,925000,7,9,7,1,4,1,4,7,6,4,2,5,4,52,64,54,54,62,76,81,96,76,90,0,0,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (24,'Lamkh','Ndil',5,43,21,1,0,3,2,650000,8,7,4,4,9,3,10,7,8,1,1,1,7,62,76,29,36,61,64,42,51,62,69,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (25,'Michael','Blayer',5,37,1,1,0,4,1,200000,8,3,9,6,5,7,8,10,8,6,1,1,1,33,48,44,45,33,34,41,51,38,38,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (26,'Talatan','Benaham',6,65,19,0,1,0,2,1700000,6,4,8,3,7,4,10,9,9,1,6,7,1,68,82,82,82,60,73,48,49,79,85,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,5);
INSERT INTO [Nonplayers_Pre] VALUES (27,'Ralph','Tullcott',6,51,1,1,0,1,2,3200000,5,4,8,4,7,1,5,5,7,2,8,4,3,42,57,38,49,66,66,67,77,42,55,538,610,2,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (28,'Clay','Lowrick',6,44,1,1,0,2,3,500000,9,2,4,7,7,7,3,2,1,6,7,10,8,62,70,60,69,69,70,42,47,57,71,0,0,0,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (29,'Clay','Vickman',6,38,1,1,0,3,4,500000,9,9,10,7,4,3,6,4,4,4,8,6,9,70,71,53,65,51,56,55,66,73,81,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (30,'Kelvin','Jastwick',6,50,1,1,0,4,3,425000,4,8,3,10,1,1,7,6,7,6,9,1,5,42,46,37,44,54,67,49,60,21,27,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (31,'Gavin','Newbman',7,36,1,0,1,0,4,3750000,3,9,6,5,7,8,8,6,2,5,4,2,4,67,74,36,42,59,74,87,97,74,82,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1);
INSERT INTO [Nonplayers_Pre] VALUES (32,'Darren','Wendwood',7,65,1,1,0,1,2,2050000,6,4,3,5,5,10,1,1,4,9,8,8,8,65,76,65,73,85,86,81,91,64,79,981,987,7,0,24,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (33,'Gordon','Lowrner',7,34,1,1,0,2,1,875000,5,3,4,5,6,3,6,8,7,5,8,2,7,50,55,61,74,36,36,45,49,31,31,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (34,'Thomas','Whitridge',7,48,1,1,0,3,1,700000,7,4,1,8,8,8,2,9,8,6,7,3,9,75,75,25,26,34,42,76,85,66,67,0,0,0,0,12,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (35,'Ray','Saxer',7,51,1,1,0,4,4,375000,6,4,10,3,8,1,6,1,6,7,4,2,6,32,32,49,56,55,62,43,47,34,48,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (36,'Simon','Vicker',8,47,1,0,1,0,2,3550000,5,4,5,2,5,4,8,9,1,3,2,6,4,53,55,80,83,79,92,73,77,84,89,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,1);
INSERT INTO [Nonplayers_Pre] VALUES (37,'Roland','Saxer',8,49,1,1,0,1,1,3400000,2,5,1,7,5,3,4,5,1,5,1,10,4,47,59,90,99,59,68,56,56,72,74,508,558,2,0,13,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (38,'Albert','Elders',8,56,1,1,0,2,3,775000,8,6,6,8,8,9,8,2,1,10,8,7,8,46,61,83,85,44,54,46,59,78,93,0,0,0,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (39,'Blake','Brockmore',8,42,1,1,0,3,1,375000,1,7,10,9,1,3,6,10,7,9,6,1,10,49,59,34,41,58,61,32,47,78,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (40,'Gerald','Larkridge',8,45,1,1,0,4,4,200000,4,4,3,9,1,1,10,4,4,9,4,2,4,57,72,71,81,46,46,69,76,58,72,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (41,'Gianele','Marinini',9,42,11,0,1,0,1,3050000,5,3,10,10,2,2,3,5,10,7,9,7,3,69,72,74,76,58,71,52,59,50,50,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (42,'Kendall','Vanders',9,44,1,1,0,1,4,5450000,10,2,6,6,10,3,3,5,10,10,1,3,3,77,85,72,76,80,85,44,47,90,92,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (43,'Vernon','Bramwell',9,44,1,1,0,2,1,1050000,9,7,6,8,9,9,6,1,3,2,1,7,10,83,98,48,51,74,75,65,74,39,42,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (44,'Kiran','Kentford',9,52,5,1,0,3,4,525000,3,7,4,6,6,6,3,2,4,1,9,5,1,66,70,77,78,69,84,48,53,50,50,0,0,0,0,10,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (45,'Spencer','Wicker',9,53,1,1,0,4,1,425000,7,6,8,3,8,2,4,8,6,10,3,8,10,62,71,47,56,47,53,54,57,60,64,0,0,0,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (46,'Nathan','Huxham',10,60,5,0,1,0,3,3700000,3,1,7,6,6,7,6,9,1,6,10,10,8,82,89,63,72,65,76,60,69,59,70,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,6);
INSERT INTO [Nonplayers_Pre] VALUES (47,'Bretus','Whitwell',10,61,3,1,0,1,3,5200000,5,8,5,7,9,8,7,10,10,3,6,6,3,50,60,67,81,35,41,70,76,74,86,1177,873,6,0,25,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (48,'Boraut','Roussard',10,51,8,1,0,2,2,1000000,10,4,3,2,4,7,5,4,8,7,3,8,6,76,90,45,55,54,59,36,40,68,78,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (49,'Joseph','Lindwood',10,60,1,1,0,3,3,400000,3,10,10,8,10,10,2,7,2,5,3,6,8,80,81,59,74,29,40,63,75,44,59,0,0,0,0,16,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (50,'Clifford','Tullcott',10,37,1,1,0,4,4,450000,4,5,10,4,10,10,9,2,6,5,7,2,3,37,52,68,76,67,82,74,79,72,87,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (51,'Oscar','Prytland',11,47,1,0,1,0,2,3900000,6,10,5,9,9,10,7,5,8,2,7,4,9,73,73,83,91,68,77,54,56,82,84,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (52,'Darren','Thornford',11,41,1,1,0,1,2,3300000,8,3,5,10,10,9,1,2,1,7,3,3,1,68,75,46,48,81,84,39,53,41,47,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (53,'Max','Newbby',11,64,1,1,0,2,3,525000,8,10,6,5,9,6,2,9,7,8,10,10,2,31,32,49,52,41,46,75,81,57,70,0,0,0,0,18,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (54,'Ricaro','Caldcia',11,54,24,1,0,3,4,650000,5,6,4,2,4,6,2,1,6,10,2,9,1,38,40,70,71,77,81,37,52,70,73,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (55,'Omar','Prytstead',11,60,1,1,0,4,1,425000,2,2,2,1,2,2,1,10,2,1,2,6,9,24,29,63,63,44,46,64,66,41,50,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (56,'Dale','Nashhart',12,61,1,0,1,0,3,2300000,8,8,2,8,3,3,3,7,10,6,10,6,1,48,59,70,74,36,38,85,89,62,69,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,10);
INSERT INTO [Nonplayers_Pre] VALUES (57,'Boraut','Roussard',12,40,8,1,0,1,4,5100000,3,6,8,9,10,6,5,10,9,6,2,10,3,50,58,71,84,74,87,72,87,65,70,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (58,'Glenn','Prytwick',12,44,1,1,0,2,2,825000,3,3,7,8,6,7,9,1,7,2,3,10,6,61,62,46,48,67,79,84,89,64,79,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (59,'Sean','Lowrner',12,34,1,1,0,3,1,650000,6,5,5,10,9,4,1,7,10,9,7,1,9,42,44,79,83,39,50,36,51,58,69,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (60,'Bruce','Jastby',12,60,1,1,0,4,1,375000,3,9,9,7,1,8,5,8,9,7,1,3,9,36,44,56,63,25,32,64,69,53,53,0,0,0,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (61,'Logan','Dunson',13,38,1,0,1,0,3,2050000,10,5,3,4,1,8,8,3,9,3,7,3,10,75,80,69,74,63,63,87,99,47,50,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (62,'Isaiah','Dorrwick',13,47,1,1,0,1,4,4500000,3,5,6,5,6,4,10,9,6,7,1,10,10,70,78,63,63,87,87,65,71,35,40,302,190,2,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (63,'Charles','Ramsworth',13,34,1,1,0,2,4,1175000,9,7,1,9,3,9,6,2,1,10,3,8,1,52,61,65,68,63,63,33,40,55,55,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (64,'Jordan','Vickland',13,61,1,1,0,3,3,325000,9,2,6,1,5,7,6,8,2,2,8,7,5,65,73,41,55,70,71,42,48,38,40,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (65,'Darius','Garrley',13,50,1,1,0,4,1,225000,5,6,8,10,5,8,2,6,6,4,4,5,1,68,71,65,76,45,45,32,34,65,65,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (66,'Earl','Ulmton',14,35,1,0,1,0,1,4000000,7,8,1,6,6,9,10,4,7,2,1,1,9,52,58,84,95,39,44,39,51,60,62,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (67,'Simon','Radwood',14,35,1,1,0,1,2,3500000,7,7,2,2,1,3,2,2,10,2,9,10,6,53,53,82,91,66,66,71,71,43,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (68,'Peter','Larkstead',14,58,1,1,0,2,4,825000,2,6,7,3,2,8,8,8,5,9,5,5,6,68,77,77,81,32,40,84,84,82,93,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (69,'Donovan','Saxton',14,66,1,1,0,3,3,500000,3,5,4,8,2,8,10,6,10,1,9,6,1,52,65,33,47,71,84,41,54,69,80,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (70,'Ray','Thornford',14,66,1,1,0,4,4,425000,4,2,7,3,9,6,10,10,10,7,4,5,2,39,41,25,40,29,35,59,66,32,38,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (71,'Sergipe','Navandez',15,39,2,0,1,0,4,2200000,5,6,10,1,4,1,9,10,8,1,10,4,4,75,77,51,64,60,75,76,84,41,49,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (72,'Dean','Morland',15,58,1,1,0,1,3,3700000,10,9,2,1,7,3,4,6,4,7,2,8,8,61,70,69,81,89,99,54,64,56,68,937,785,2,0,21,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (73,'Devin','Holliser',15,62,1,1,0,2,2,700000,6,1,1,1,1,10,3,3,3,8,4,2,1,66,74,37,43,45,53,71,78,58,59,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (74,'Felix','Pennwell',15,46,1,1,0,3,1,575000,8,3,3,9,1,8,7,6,9,9,2,1,10,72,76,75,79,30,40,57,71,71,82,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (75,'Daniel','Pennwell',15,36,1,1,0,4,1,300000,6,6,7,5,1,7,7,10,8,4,3,3,8,45,58,66,71,48,63,61,64,46,60,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (76,'Mousbacar','Diopl',16,64,22,0,1,0,2,2400000,10,9,3,3,5,5,4,3,6,10,1,1,1,82,84,41,51,57,69,66,81,63,77,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,7,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (77,'Henry','Lowrick',16,55,1,1,0,1,4,3350000,7,6,7,10,6,9,7,6,1,1,1,8,9,62,71,41,46,79,91,77,83,76,79,888,834,4,0,21,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (78,'Donald','Lindwood',16,38,1,1,0,2,4,700000,7,7,2,9,9,10,10,1,10,8,2,6,5,31,32,62,75,74,80,34,49,30,42,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (79,'Mario','Martworth',16,65,1,1,0,3,1,450000,5,5,8,7,1,2,6,2,10,4,1,10,6,70,85,66,68,48,59,72,85,78,86,0,0,0,0,19,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (80,'Roger','Kirbridge',16,63,1,1,0,4,4,225000,6,1,5,3,2,6,9,3,3,7,10,1,9,37,45,73,73,37,37,71,74,40,53,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (81,'Kenneth','Fairman',17,54,1,0,1,0,3,1550000,7,2,5,8,2,7,7,3,8,10,4,10,7,89,99,68,76,55,59,42,53,54,54,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,4,0,1);
INSERT INTO [Nonplayers_Pre] VALUES (82,'Willis','Galeford',17,55,1,1,0,1,4,2350000,2,5,3,7,2,7,4,6,5,9,9,3,5,61,67,36,45,71,80,60,62,86,98,553,431,2,0,12,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (83,'Jack','Elmford',17,60,1,1,0,2,1,650000,7,7,5,9,3,8,9,3,4,9,2,2,9,85,88,70,71,54,55,52,61,78,92,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (84,'Corey','Jastton',17,41,1,1,0,3,4,475000,4,8,10,3,8,1,8,6,8,4,2,6,1,28,42,64,70,69,80,80,84,37,46,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (85,'Justin','Ulmwick',17,40,1,1,0,4,1,300000,3,7,9,8,2,4,1,3,1,8,4,9,10,41,44,53,59,29,40,30,34,60,63,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (86,'Corey','Pennman',18,39,1,0,1,0,1,2050000,10,7,4,7,10,4,3,4,6,2,8,4,1,78,90,77,81,82,89,67,82,40,45,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (87,'Raikas','Hoffhardt',18,47,9,1,0,1,4,5350000,9,3,5,4,1,10,9,10,10,8,5,9,6,45,46,79,86,65,68,43,58,86,99,153,175,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (88,'Ian','Lowrridge',18,58,1,1,0,2,4,925000,5,1,4,5,1,7,6,4,6,4,7,8,2,67,69,56,63,65,71,63,78,65,68,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (89,'Mitey','Kentford',18,41,5,1,0,3,4,550000,7,4,1,9,4,3,7,10,10,1,2,2,3,39,42,47,48,33,46,44,56,63,65,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (90,'Percy','Caldhart',18,48,1,1,0,4,3,350000,10,6,6,2,2,10,1,9,7,2,3,10,7,48,53,45,48,65,78,22,28,64,68,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (91,'Jaius','Hargford',19,49,3,0,1,0,2,3350000,7,10,8,8,6,8,8,9,4,2,9,3,9,76,81,76,83,55,55,44,45,35,42,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,2);
INSERT INTO [Nonplayers_Pre] VALUES (92,'Ricky','Garrford',19,55,1,1,0,1,2,4150000,5,10,4,5,1,10,10,4,8,4,2,10,3,79,84,83,86,50,65,78,93,69,80,485,745,7,0,15,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (93,'Rex','Prytfield',19,50,1,1,0,2,4,1100000,1,7,2,5,6,3,5,10,2,2,4,10,2,62,74,48,59,34,37,30,43,65,67,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (94,'Lewis','Eldmore',19,56,1,1,0,3,4,625000,7,8,4,9,8,10,9,2,9,5,2,4,9,71,78,56,56,63,76,46,49,64,76,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (95,'Norman','Rowlridge',19,59,1,1,0,4,2,300000,2,4,6,9,5,4,5,9,10,4,4,2,7,27,35,69,74,35,47,58,68,36,47,0,0,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (96,'Eddie','Galemore',20,57,1,0,1,0,3,2250000,6,2,9,3,7,6,4,7,3,2,9,9,4,67,81,49,60,47,55,72,87,75,86,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,7,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (97,'Earl','Bramwell',20,37,1,1,0,1,3,5450000,9,4,10,1,4,5,3,8,6,9,1,5,2,62,67,35,45,73,82,86,99,55,67,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (98,'Chase','Blayman',20,43,1,1,0,2,4,525000,1,1,4,4,1,7,10,5,8,1,8,6,10,73,80,81,82,80,83,76,84,50,60,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (99,'James','Rowlton',20,34,1,1,0,3,1,400000,6,9,5,7,10,3,3,4,7,4,8,3,2,41,50,58,58,57,68,73,74,49,64,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (100,'Byron','Dorrers',20,52,1,1,0,4,2,325000,4,3,1,6,7,3,6,1,5,8,2,5,4,65,65,69,73,29,42,32,32,24,39,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (101,'Shawn','Marters',21,40,1,0,1,0,3,2100000,3,2,10,2,5,8,10,7,9,10,4,7,6,54,57,55,66,44,52,47,56,90,96,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1);
INSERT INTO [Nonplayers_Pre] VALUES (102,'Albert','Kendwood',21,47,1,1,0,1,3,5500000,10,1,1,5,8,2,6,1,5,4,1,7,2,86,98,65,69,70,82,84,89,52,65,327,493,5,0,10,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (103,'Bryce','Bramcott',21,44,1,1,0,2,1,750000,1,9,1,2,4,9,8,3,8,7,8,7,8,58,70,75,80,67,82,73,87,83,83,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (104,'Robert','Wickstead',21,35,1,1,0,3,4,300000,2,10,4,8,9,5,6,10,1,4,9,5,6,28,30,74,79,47,61,49,64,71,71,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (105,'Thomas','Kellcott',21,35,1,1,0,4,3,225000,4,10,3,10,5,7,5,5,6,2,9,8,1,40,40,51,60,69,80,28,32,73,86,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (106,'Fred','Hollisham',22,51,1,0,1,0,3,2800000,3,3,8,5,3,5,7,9,3,9,8,5,2,70,79,66,70,52,64,90,99,82,86,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,2);
INSERT INTO [Nonplayers_Pre] VALUES (107,'Leonard','Lowrford',22,61,1,1,0,1,1,4800000,9,5,1,10,6,5,10,10,6,6,6,9,5,90,99,69,77,47,48,65,66,44,53,674,966,0,0,20,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (108,'Mason','Newbson',22,51,1,1,0,2,1,725000,1,1,7,3,8,1,9,3,4,9,9,10,3,76,84,36,48,77,89,49,56,34,36,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (109,'Demetrius','Saxton',22,36,1,1,0,3,3,425000,10,4,4,1,5,8,1,10,10,9,1,6,2,41,42,78,79,33,38,60,64,73,86,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (110,'Kelvin','Ulmton',22,43,1,1,0,4,3,325000,7,8,7,10,4,7,8,2,7,9,7,8,5,35,36,57,71,38,51,49,52,30,42,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (111,'Willis','Larkhart',23,50,1,0,1,0,3,2050000,6,3,3,6,2,9,4,7,7,1,7,10,5,79,83,82,92,41,56,36,39,64,67,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1);
INSERT INTO [Nonplayers_Pre] VALUES (112,'Elijah','Radley',23,57,1,1,0,1,2,4050000,1,3,2,3,10,8,9,9,7,1,2,1,9,47,58,52,53,41,42,46,46,57,60,468,680,0,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (113,'Isaiah','Newbworth',23,66,1,1,0,2,1,875000,4,8,3,6,7,3,5,9,8,4,8,9,3,40,43,33,44,58,66,72,79,78,88,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (114,'Jalen','Radley',23,65,1,1,0,3,4,425000,6,6,2,3,6,3,5,3,6,8,8,8,5,44,59,80,95,65,70,49,59,37,37,0,0,0,0,17,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (115,'Austin','Ashwick',23,37,1,1,0,4,2,225000,6,3,7,1,8,3,3,5,7,3,2,1,2,35,50,36,45,55,57,50,53,23,25,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (116,'Norman','Fairland',24,52,1,0,1,0,1,3350000,1,8,2,2,7,6,9,8,2,4,2,4,9,60,68,88,91,90,90,69,77,69,78,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3);
INSERT INTO [Nonplayers_Pre] VALUES (117,'Byron','Grovford',24,43,1,1,0,1,3,3300000,10,7,4,2,9,2,9,2,4,4,2,3,1,38,40,51,66,77,82,64,74,66,72,257,235,1,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (118,'Reggie','Whitridge',24,47,1,1,0,2,4,1025000,4,10,1,1,6,5,5,6,5,2,1,4,6,42,47,64,70,75,78,80,83,33,45,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (119,'Kelvin','Blayby',24,53,1,1,0,3,3,400000,10,1,3,5,7,7,3,1,3,2,7,1,6,55,69,39,41,63,76,36,40,53,58,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (120,'Duane','Hollisstead',24,60,1,1,0,4,3,250000,6,10,7,5,5,5,4,10,3,8,4,3,10,68,75,70,79,62,67,35,38,29,30,0,0,0,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (121,'Shane','Jastwick',25,39,1,0,1,0,3,3750000,4,9,7,3,4,4,5,3,9,3,5,2,3,40,51,45,57,71,83,66,73,56,57,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (122,'Philip','Pellridge',25,43,1,1,0,1,3,3600000,2,3,1,9,3,10,1,7,4,4,10,9,10,62,75,64,65,42,42,85,91,64,79,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (123,'Byron','Radwood',25,36,1,1,0,2,2,625000,3,9,10,10,1,3,9,3,8,3,6,3,2,81,85,66,71,73,79,72,74,65,76,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (124,'Stanley','Larkmore',25,49,1,1,0,3,2,550000,5,4,10,5,1,9,10,7,3,4,9,4,5,54,68,62,75,77,92,46,56,27,27,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (125,'Austin','Eldner',25,62,1,1,0,4,1,225000,4,9,8,4,9,4,1,7,5,9,6,9,10,63,71,61,74,26,36,28,43,43,44,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (126,'Trevor','Grovridge',26,55,1,0,1,0,3,3650000,7,10,3,9,10,2,5,1,8,3,4,10,7,40,52,48,50,63,75,52,53,35,46,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,5);
INSERT INTO [Nonplayers_Pre] VALUES (127,'Maras','Zalevicius',26,59,12,1,0,1,1,2000000,8,1,9,3,5,2,9,4,8,3,4,8,2,84,96,50,63,40,42,66,73,50,56,963,1087,12,0,25,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (128,'Ethan','Vandson',26,51,1,1,0,2,1,700000,7,7,4,1,4,2,7,2,5,1,9,3,9,35,42,32,32,74,79,51,59,32,45,0,0,0,0,8,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (129,'Hector','Radley',26,63,1,1,0,3,3,500000,9,9,9,10,10,10,6,10,9,7,6,8,10,76,88,70,74,39,54,41,56,59,71,0,0,0,0,9,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (130,'Zach','Prytfield',26,61,1,1,0,4,3,225000,3,1,1,10,3,7,1,3,8,2,4,2,8,56,67,32,33,21,27,36,37,60,74,0,0,0,0,14,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (131,'Brian','Wickwell',27,59,1,0,1,0,2,3600000,6,7,3,10,1,9,6,8,7,1,2,10,10,61,67,57,67,76,81,35,42,78,85,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,6);
INSERT INTO [Nonplayers_Pre] VALUES (132,'Hector','Kendwood',27,42,1,1,0,1,3,5250000,6,1,10,1,10,4,8,8,3,9,7,2,6,57,72,72,78,61,73,64,79,48,53,297,195,3,0,6,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (133,'Nathan','Haler',27,37,1,1,0,2,1,700000,5,1,3,3,5,8,3,1,3,3,8,5,2,52,52,50,51,67,76,36,41,32,37,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (134,'Roger','Trebers',27,41,1,1,0,3,4,625000,1,1,2,10,7,8,10,5,2,9,1,8,6,36,48,41,56,41,54,76,78,78,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (135,'Jason','Hollisner',27,41,1,1,0,4,1,425000,5,2,4,5,9,2,5,4,2,5,10,8,8,57,71,48,48,61,74,60,73,24,26,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (136,'Nathan','Pennfield',28,37,1,0,1,0,4,3450000,1,10,3,4,10,3,10,3,6,8,8,2,5,45,53,48,52,68,83,58,68,75,87,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (137,'Troy','Newbing',28,61,1,1,0,1,3,5250000,10,6,5,7,4,3,6,2,10,7,1,7,6,59,69,85,94,75,78,47,51,76,89,843,715,8,0,19,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (138,'Jerome','Fennhart',28,50,1,1,0,2,2,900000,1,6,10,2,8,8,9,8,3,4,10,6,2,66,67,69,74,56,56,77,79,37,50,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (139,'Ben','Ashby',28,57,1,1,0,3,1,600000,9,3,1,2,9,9,3,4,10,2,5,8,4,64,70,64,78,51,53,74,88,63,72,0,0,0,0,15,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (140,'Norman','Thornmore',28,47,1,1,0,4,2,375000,7,5,2,8,4,10,5,4,8,7,2,6,3,75,78,33,41,38,44,38,49,67,79,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (141,'Bennett','Martlow',29,47,1,0,1,0,2,2850000,9,7,2,5,1,2,3,8,3,10,4,7,6,69,71,52,65,88,89,63,75,56,65,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (142,'Mammane','Seck',29,36,22,1,0,1,1,4700000,5,2,7,5,5,2,6,7,2,1,10,8,6,60,65,62,75,53,55,63,76,49,61,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (143,'Marvin','Vickman',29,46,1,1,0,2,1,800000,6,3,2,6,2,8,10,9,4,1,7,1,10,41,44,75,89,75,82,66,71,74,74,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (144,'Dmitoslav','Zayev',29,65,14,1,0,3,2,425000,3,7,9,7,6,2,8,7,3,1,1,6,5,58,64,74,80,72,75,51,52,29,29,0,0,0,0,11,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (145,'Troy','Fitchwick',29,44,1,1,0,4,2,325000,8,3,4,5,9,9,4,8,9,9,7,2,1,20,33,50,55,45,59,74,81,33,43,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (146,'Noah','Ashmore',30,51,1,0,1,0,3,2000000,3,10,9,1,1,7,5,2,9,4,9,9,10,60,66,39,48,85,99,64,69,65,78,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,8);
INSERT INTO [Nonplayers_Pre] VALUES (147,'Elijah','Kirbton',30,41,1,1,0,1,4,4850000,4,1,7,8,1,1,8,7,3,10,10,7,7,40,48,57,68,35,43,62,75,36,36,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (148,'Shawn','Elmridge',30,48,1,1,0,2,3,700000,10,1,10,5,10,10,5,2,6,2,1,8,8,70,70,59,68,42,52,83,84,42,57,0,0,0,0,4,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (149,'Neil','Fairmore',30,37,1,1,0,3,3,450000,5,10,8,8,3,9,1,3,1,2,3,1,7,27,32,56,71,66,80,32,32,25,34,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (150,'Arvunas','Sabietis',30,48,20,1,0,4,1,300000,4,8,9,8,9,5,6,8,6,6,3,2,2,67,79,32,35,51,55,60,68,24,25,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (151,'Donovan','Tullcott',33,50,1,0,1,0,2,60000,1,8,1,10,3,4,9,8,8,4,6,10,8,87,90,64,64,61,67,35,38,71,72,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,4);
INSERT INTO [Nonplayers_Pre] VALUES (152,'Anthony','Nashick',33,36,1,1,0,1,3,68000,2,10,2,8,4,3,10,6,7,2,4,7,7,90,92,55,64,52,64,80,80,50,61,0,0,0,0,0,37,59,1,0,2,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (153,'Damon','Drayworth',33,51,1,1,0,2,3,30000,7,6,7,5,6,3,9,7,6,6,7,10,6,39,47,69,84,77,85,52,61,72,78,0,0,0,0,0,0,0,0,0,6,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (154,'Jonah','Haler',33,49,1,1,0,3,4,49000,2,2,5,4,10,10,1,1,3,1,3,9,1,62,73,61,68,72,83,68,73,62,72,0,0,0,0,0,0,0,0,0,8,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (155,'Hector','Lowrford',33,39,1,1,0,4,4,36000,8,7,3,3,5,9,4,7,2,8,9,4,8,67,69,62,65,55,62,49,51,56,57,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (156,'Russell','Pryter',34,59,1,0,1,0,3,55000,5,9,9,3,4,1,2,9,8,6,9,8,5,74,79,65,80,69,83,64,72,72,82,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,11);
INSERT INTO [Nonplayers_Pre] VALUES (157,'Xavier','Cranecott',34,58,1,1,0,1,2,60000,10,6,1,6,6,4,10,6,7,4,3,8,3,65,67,45,53,60,66,51,57,56,68,0,0,0,0,0,550,554,1,0,23,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (158,'Lewis','Radman',34,39,1,1,0,2,1,45000,5,10,9,2,4,10,10,4,7,6,8,7,8,39,46,35,36,62,62,71,75,62,72,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (159,'Victor','Garrfield',34,56,1,1,0,3,2,63000,7,2,4,9,7,6,4,5,9,9,7,9,7,26,41,44,51,48,62,70,75,32,40,0,0,0,0,0,0,0,0,0,10,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (160,'Luther','Garrer',34,65,1,1,0,4,1,59000,1,4,6,5,2,7,4,8,8,6,8,2,5,68,76,32,41,49,59,75,84,53,56,0,0,0,0,0,0,0,0,0,17,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (161,'Byron','Grovick',35,44,1,0,1,0,3,62000,1,1,9,3,10,4,5,5,5,1,6,3,1,68,77,88,99,86,98,63,77,48,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,2);
INSERT INTO [Nonplayers_Pre] VALUES (162,'Harold','Caldby',35,40,1,1,0,1,4,54000,2,10,9,5,9,1,6,5,4,4,5,2,4,90,90,79,90,88,95,46,56,45,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (163,'Ray','Rowlley',35,61,1,1,0,2,2,44000,4,3,4,7,8,4,7,2,5,1,8,2,5,34,45,34,35,53,64,82,88,80,81,0,0,0,0,0,0,0,0,0,10,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (164,'Logan','Jastwick',35,36,1,1,0,3,4,66000,2,6,5,8,7,8,9,2,1,10,9,1,2,41,42,28,28,70,80,31,35,78,85,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (165,'Earl','Quillson',35,55,1,1,0,4,3,65000,10,3,6,10,8,9,7,6,6,9,8,5,7,36,41,64,73,40,40,65,74,36,36,0,0,0,0,0,0,0,0,0,13,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (166,'Adrian','Lowrridge',36,53,1,0,1,0,4,49000,3,3,6,3,4,5,5,3,3,10,7,8,7,60,67,60,75,38,40,83,86,83,84,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (167,'Bryce','Pennwell',36,59,1,1,0,1,1,33000,9,7,7,10,8,8,2,6,6,1,10,5,3,35,45,82,95,59,67,43,54,66,79,0,0,0,0,0,293,475,6,0,16,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (168,'Antoine','Lowrick',36,40,1,1,0,2,3,54000,3,1,7,8,1,2,8,10,3,5,7,2,6,69,84,43,44,66,77,60,70,60,63,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (169,'Carlos','Vandfield',36,65,1,1,0,3,1,36000,7,2,4,7,8,3,4,10,1,4,5,1,7,48,52,58,67,36,46,41,42,35,38,0,0,0,0,0,0,0,0,0,23,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (170,'Corey','Nashwell',36,40,1,1,0,4,1,46000,6,10,6,10,4,5,4,4,10,4,3,6,6,63,63,66,78,62,66,36,39,48,59,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (171,'Patrick','Lindton',37,60,1,0,1,0,1,53000,3,6,5,4,5,4,2,3,2,1,7,6,1,41,47,75,87,40,54,52,61,48,58,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,6);
INSERT INTO [Nonplayers_Pre] VALUES (172,'Clay','Holliser',37,34,1,1,0,1,2,50000,6,2,9,7,9,4,7,6,9,8,3,8,1,58,58,51,53,41,46,42,55,85,91,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (173,'Caleb','Quillwick',37,47,1,1,0,2,1,46000,5,5,10,7,4,9,10,2,2,1,9,3,8,81,86,51,52,61,65,48,60,37,44,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (174,'Darren','Dunton',37,57,1,1,0,3,2,49000,9,9,6,5,9,1,4,6,6,5,1,8,8,33,44,56,68,66,81,35,43,29,39,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (175,'Byron','Saxmore',37,49,1,1,0,4,3,63000,2,4,4,5,3,7,1,3,5,1,6,7,8,30,31,46,51,74,80,66,78,36,45,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (176,'Tony','Bramcott',38,59,1,0,1,0,4,37000,7,9,3,6,5,2,4,8,6,10,5,8,6,66,76,46,59,37,39,90,99,59,65,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,5);
INSERT INTO [Nonplayers_Pre] VALUES (177,'Miles','Newbby',38,55,1,1,0,1,1,34000,10,6,3,8,5,6,9,5,7,2,3,10,8,87,99,41,41,48,52,80,91,35,37,0,0,0,0,0,551,409,5,0,20,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (178,'Nathan','Dorrwick',38,38,1,1,0,2,4,33000,5,8,2,9,5,7,8,3,5,9,5,9,10,72,76,65,79,73,75,48,60,80,88,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (179,'Oliver','Calder',38,64,1,1,0,3,2,70000,8,4,8,4,9,1,4,2,5,8,10,9,1,32,44,66,66,71,71,76,88,27,34,0,0,0,0,0,0,0,0,0,14,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (180,'Mason','Eldhart',38,42,1,1,0,4,2,57000,2,9,9,7,2,8,4,10,1,9,1,6,9,38,41,23,25,28,39,75,75,23,30,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (181,'Russell','Wicking',39,38,1,0,1,0,1,56000,9,9,5,10,8,3,8,4,1,9,7,8,7,57,57,50,63,38,38,79,84,48,53,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (182,'Elijah','Garrer',39,63,1,1,0,1,4,50000,5,5,6,5,4,4,1,9,2,5,4,7,1,79,86,38,50,84,87,80,80,66,68,0,0,0,0,0,487,377,3,0,18,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (183,'Wade','Craneland',39,39,1,1,0,2,4,65000,2,5,7,4,7,7,10,7,9,1,4,10,4,50,59,47,60,33,46,80,86,57,60,0,0,0,0,0,0,0,0,0,2,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (184,'Douglas','Martton',39,35,1,1,0,3,1,56000,1,4,7,2,3,1,8,8,5,1,2,9,8,28,35,58,68,53,58,34,35,75,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (185,'Devin','Blayby',39,35,1,1,0,4,1,56000,10,1,3,2,3,3,3,4,2,5,6,2,8,40,48,72,77,21,23,56,71,40,54,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (186,'Alvin','Saxridge',40,47,1,0,1,0,3,61000,2,6,2,8,1,1,6,4,6,7,10,5,4,58,68,48,49,63,77,51,63,85,88,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (187,'Noah','Bramick',40,66,1,1,0,1,2,68000,1,7,5,4,4,5,10,3,5,3,10,4,2,76,79,85,90,80,80,64,76,39,41,0,0,0,0,0,627,525,7,0,24,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (188,'Lawrence','Fairlow',40,55,1,1,0,2,1,65000,1,3,10,5,3,4,6,5,4,5,6,6,9,52,53,61,67,65,76,51,53,51,60,0,0,0,0,0,0,0,0,0,20,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (189,'Greg','Eldridge',40,44,1,1,0,3,2,44000,9,10,8,6,10,2,4,5,7,7,7,4,10,61,70,47,49,38,49,25,26,31,39,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (190,'Ronald','Garrfield',40,53,1,1,0,4,2,60000,4,9,8,3,1,6,9,7,3,6,4,4,2,45,50,20,23,74,88,25,38,25,38,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (191,'Edward','Eldridge',41,50,1,0,1,0,2,65000,1,8,1,3,4,3,3,10,9,8,4,7,7,89,97,52,62,57,68,50,54,79,82,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2);
INSERT INTO [Nonplayers_Pre] VALUES (192,'Ian','Haskson',41,56,1,1,0,1,4,30000,1,3,10,5,1,8,8,4,4,4,5,2,9,44,47,70,81,49,52,71,79,89,99,0,0,0,0,0,573,483,7,0,22,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (193,'Colin','Shelcott',41,48,1,1,0,2,2,56000,2,5,8,3,3,8,7,5,10,9,1,2,10,69,69,67,68,72,77,68,78,79,82,0,0,0,0,0,0,0,0,0,4,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (194,'Ivan','Vickers',41,56,1,1,0,3,2,55000,2,5,8,9,8,3,3,9,10,5,9,1,9,75,85,68,72,48,58,43,48,69,69,0,0,0,0,0,0,0,0,0,10,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (195,'Preston','Ulmwick',41,66,1,1,0,4,2,43000,10,9,7,8,5,4,5,10,4,2,10,7,9,36,39,50,60,42,44,38,50,50,52,0,0,0,0,0,0,0,0,0,6,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (196,'Harold','Elmridge',42,42,1,0,1,0,4,64000,5,5,3,4,3,3,1,10,1,1,7,5,6,89,98,62,68,45,46,65,80,60,74,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (197,'Juay','Navandez',42,65,2,1,0,1,4,41000,7,3,5,4,2,1,8,4,9,8,3,3,3,75,88,44,55,85,91,46,54,39,47,0,0,0,0,0,666,486,11,0,24,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (198,'Eddie','Saxton',42,42,1,1,0,2,1,59000,5,7,10,3,1,3,9,9,9,3,5,2,10,32,40,37,50,38,53,46,58,85,93,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (199,'Jack','Stedland',42,52,1,1,0,3,4,39000,5,5,1,3,2,2,3,9,4,3,3,5,5,32,32,60,72,65,70,45,49,34,44,0,0,0,0,0,0,0,0,0,8,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (200,'Larry','Blayby',42,43,1,1,0,4,4,69000,9,8,10,2,1,9,3,6,2,4,9,3,3,49,57,24,38,53,58,71,82,59,69,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (201,'Stanley','Elmby',43,60,1,0,1,0,4,46000,8,3,2,2,5,8,10,9,3,8,6,9,2,83,83,64,79,70,81,75,79,83,83,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,9);
INSERT INTO [Nonplayers_Pre] VALUES (202,'Mousbacar','Baou',43,45,22,1,0,1,3,60000,5,6,2,9,2,10,4,8,7,2,4,6,10,61,74,88,99,89,93,43,51,88,90,0,0,0,0,0,306,222,2,0,11,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (203,'Gavin','Kirbton',43,56,1,1,0,2,1,33000,4,6,9,9,10,7,9,10,9,5,6,3,1,77,87,34,42,39,52,74,89,48,54,0,0,0,0,0,0,0,0,0,5,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (204,'Joseph','Pennfield',43,63,1,1,0,3,3,66000,7,7,8,1,7,4,4,10,9,10,3,5,1,55,59,70,72,75,78,60,61,61,70,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (205,'Keith','Dunwell',43,59,1,1,0,4,1,45000,6,9,5,2,2,5,9,6,4,5,4,10,10,42,44,54,61,34,38,60,61,43,43,0,0,0,0,0,0,0,0,0,12,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (206,'Philip','Craneland',44,42,1,0,1,0,3,44000,3,5,4,2,10,7,8,8,1,4,2,1,2,89,98,67,69,60,62,44,57,86,95,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (207,'Philip','Newbman',44,53,1,1,0,1,1,69000,2,8,3,7,4,3,8,10,1,8,7,4,8,81,89,86,89,45,51,62,67,60,61,0,0,0,0,0,387,477,2,0,18,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (208,'Willis','Rowlby',44,46,1,1,0,2,4,40000,9,5,3,9,1,8,7,5,10,4,3,2,2,83,97,40,50,67,69,69,76,40,55,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (209,'Leon','Newbby',44,47,1,1,0,3,4,40000,6,4,7,8,8,6,10,2,9,8,10,9,9,27,33,38,45,46,51,36,40,40,46,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (210,'Gianea','Vittari',44,50,11,1,0,4,2,51000,7,6,9,2,7,9,4,10,8,2,2,5,3,38,50,65,66,25,38,69,84,53,53,0,0,0,0,0,0,0,0,0,3,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (211,'Cedric','Trebers',45,57,1,0,1,0,2,57000,5,7,10,3,5,4,9,5,8,7,5,10,9,38,49,66,79,88,96,71,71,47,51,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (212,'Curtis','Morton',45,49,1,1,0,1,4,37000,10,7,10,10,9,2,10,2,5,5,7,1,1,61,61,59,66,78,92,69,82,47,60,0,0,0,0,0,87,57,0,0,3,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (213,'Jack','Dunson',45,55,1,1,0,2,4,50000,8,3,5,5,5,9,6,2,4,9,10,8,2,57,60,73,80,40,50,63,64,68,82,0,0,0,0,0,0,0,0,0,7,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (214,'Maurice','Caldby',45,35,1,1,0,3,4,45000,6,5,3,4,3,9,9,9,4,10,5,8,9,63,63,30,36,68,74,68,69,64,75,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (215,'Clarence','Hollisridge',45,47,1,1,0,4,1,32000,9,3,2,8,2,7,2,2,7,4,8,3,8,39,42,36,41,21,28,27,32,74,89,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (216,'Darius','Shelby',46,61,1,0,1,0,4,62000,4,4,1,1,9,4,4,2,2,2,4,9,7,76,90,42,48,78,89,80,85,60,73,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,4);
INSERT INTO [Nonplayers_Pre] VALUES (217,'Simon','Carrwell',46,44,1,1,0,1,4,69000,5,2,4,1,7,2,2,6,6,2,7,8,8,81,93,39,52,74,83,53,66,37,38,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (218,'Patrick','Jastwick',46,39,1,1,0,2,1,37000,9,5,3,2,8,7,2,5,7,7,10,10,2,30,44,49,62,61,61,80,87,60,60,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (219,'Willis','Ramsers',46,47,1,1,0,3,3,67000,4,5,2,5,8,5,6,10,3,8,7,10,4,31,36,56,68,44,45,55,58,46,61,0,0,0,0,0,0,0,0,0,4,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (220,'Demetrius','Hollisner',46,60,1,1,0,4,2,62000,2,6,5,1,3,3,7,7,4,2,1,8,4,28,28,31,44,45,45,63,68,52,57,0,0,0,0,0,0,0,0,0,17,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (221,'Vince','Pennlow',47,56,1,0,1,0,4,31000,1,4,1,6,9,1,10,4,9,10,5,10,2,64,78,52,55,55,64,46,58,69,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,4);
INSERT INTO [Nonplayers_Pre] VALUES (222,'Ray','Dorrland',47,53,1,1,0,1,4,63000,6,8,2,9,9,9,9,5,9,4,7,5,1,53,57,80,93,68,72,78,82,67,73,0,0,0,0,0,317,499,5,0,17,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (223,'Ivan','Newbing',47,60,1,1,0,2,1,58000,1,7,3,6,5,1,6,5,7,2,4,1,5,51,52,55,60,64,70,85,98,71,85,0,0,0,0,0,0,0,0,0,11,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (224,'Mark','Wicking',47,41,1,1,0,3,2,30000,2,10,6,10,4,6,10,9,9,1,7,4,7,30,45,74,89,79,91,45,60,37,43,0,0,0,0,0,0,0,0,0,1,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (225,'Travis','Ortfield',47,53,1,1,0,4,1,46000,9,2,7,5,2,8,3,9,4,2,9,7,5,32,39,69,79,57,57,22,27,23,34,0,0,0,0,0,0,0,0,0,15,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (226,'Alan','Caldby',48,66,1,0,1,0,1,56000,7,9,1,7,3,5,6,6,1,10,7,3,3,81,81,46,53,60,62,41,47,72,79,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,3,0,8);
INSERT INTO [Nonplayers_Pre] VALUES (227,'Rimars','Petietis',48,60,12,1,0,1,2,67000,4,1,4,5,10,10,8,4,4,7,4,8,4,43,54,47,50,74,83,40,48,87,88,0,0,0,0,0,427,437,6,0,18,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (228,'Tyler','Vanders',48,44,1,1,0,2,1,38000,8,5,6,9,6,10,6,9,1,3,3,8,8,56,68,64,72,50,52,42,53,30,33,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (229,'Oliver','Fitchwick',48,53,1,1,0,3,2,44000,1,6,10,4,4,8,7,3,3,6,2,10,10,40,45,33,43,74,84,50,57,63,68,0,0,0,0,0,0,0,0,0,12,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (230,'Derrick','Lindman',48,65,1,1,0,4,4,54000,2,2,1,10,5,1,1,10,2,3,9,10,8,62,62,38,38,27,38,74,79,67,70,0,0,0,0,0,0,0,0,0,4,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (231,'Stefrik','Kesshaus',0,50,9,1,0,1,0,0,10,10,9,8,10,5,5,10,9,6,2,9,7,58,58,45,59,75,79,61,74,83,98,540,690,2,0,15,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (232,'Sarunas','Jonins',0,65,20,1,0,1,0,0,10,7,9,1,4,4,5,6,7,6,8,3,2,54,67,48,50,40,55,39,41,76,91,1145,905,5,0,25,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (233,'Glenn','Trebridge',0,35,1,1,0,2,0,0,9,6,5,1,4,2,9,8,2,10,7,9,3,47,59,85,96,50,55,44,58,34,37,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (234,'Daromir','Marevic',0,59,15,1,0,2,0,0,2,10,8,9,1,3,6,1,2,7,3,3,8,46,51,84,87,83,96,82,90,62,68,0,0,0,0,10,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (235,'Chase','Ashford',0,65,1,1,0,2,0,0,8,1,9,7,1,6,2,10,7,3,2,4,5,43,56,69,79,42,52,70,73,85,92,0,0,0,0,15,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (236,'Miro','Vukic',0,55,15,1,0,3,0,0,1,4,1,8,2,6,1,2,2,7,3,7,2,44,46,49,53,54,68,38,45,80,85,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (237,'Jerome','Kendridge',0,35,1,1,0,3,0,0,4,4,8,3,4,7,2,3,3,5,5,10,7,30,38,76,86,37,40,69,69,54,60,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (238,'Daromir','Marinic',0,43,16,1,0,3,0,0,6,1,6,9,5,8,3,1,2,10,6,1,10,31,35,47,61,74,88,69,77,31,37,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (239,'Devin','Jaster',0,43,1,1,0,4,0,0,10,10,1,10,4,6,5,8,1,1,2,4,9,61,63,26,29,25,38,23,33,37,51,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (240,'Blake','Ramsworth',0,63,1,1,0,4,0,0,6,3,3,8,9,6,4,4,3,7,7,8,6,30,33,29,35,48,48,25,34,46,52,0,0,0,0,10,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (241,'Rex','Ashwick',0,57,1,1,0,4,0,0,6,6,2,10,10,2,3,1,9,5,3,5,6,43,58,24,30,43,56,57,72,38,48,0,0,0,0,18,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (242,'Micah','Quillcott',0,55,1,1,0,4,0,0,1,4,8,3,8,3,8,8,6,6,3,3,2,75,90,49,52,64,70,64,66,21,27,0,0,0,0,7,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (243,'Vernon','Cranemore',0,44,1,0,1,0,0,0,4,10,6,3,9,5,1,2,3,7,2,4,10,85,99,90,99,40,55,42,56,82,88,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (244,'Carl','Ashing',0,54,1,0,1,0,0,0,4,9,8,3,2,5,1,10,2,4,2,6,6,59,73,45,48,46,51,73,73,56,60,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,3);
INSERT INTO [Nonplayers_Pre] VALUES (245,'Clarence','Dunson',0,66,1,0,1,0,0,0,9,4,7,2,4,2,7,8,7,3,7,3,2,54,56,53,57,64,70,78,79,70,82,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,1,0,8);
INSERT INTO [Nonplayers_Pre] VALUES (246,'Eddie','Craneland',0,50,1,0,1,0,0,0,6,2,1,2,4,10,2,10,6,1,9,8,2,46,53,53,57,72,80,85,93,69,80,0,0,0,0,0,0,0,0,0,0,0,0,0,0,0,2,0,3);
INSERT INTO [Nonplayers_Pre] VALUES (247,'Warren','Halbrook',0,52,1,1,0,1,0,0,7,6,4,5,8,6,5,7,6,4,7,5,6,50,57,48,58,56,61,49,55,49,60,74,90,1,0,5,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (248,'Dennis','Corwell',0,47,1,1,0,1,0,0,8,5,6,3,6,4,7,6,8,5,6,3,7,52,60,47,55,53,62,57,64,44,51,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (249,'Grant','Ellisford',0,44,1,1,0,2,0,0,6,8,3,7,5,7,4,5,4,8,5,6,3,46,53,58,66,50,57,54,59,41,48,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (250,'Lyle','Dornfield',0,39,1,1,0,3,0,0,5,7,5,2,7,3,8,4,7,6,8,7,5,39,48,56,65,47,55,44,52,58,66,0,0,0,0,2,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (251,'Marcus','Tennwright',0,58,1,1,0,3,0,0,3,9,7,6,4,8,2,8,5,3,4,9,8,55,58,42,47,57,60,51,56,38,43,0,0,0,0,1,0,0,0,0,0,0,0,0,0,0,0,0,0);
INSERT INTO [Nonplayers_Pre] VALUES (252,'Owen','Brackley',0,41,1,1,0,4,0,0,9,4,2,8,3,5,6,3,9,7,3,4,2,44,52,52,61,38,47,47,54,41,50,0,0,0,0,3,0,0,0,0,0,0,0,0,0,0,0,0,0);
CREATE TABLE [Nonplayers_Post] (
  [NonPlayerID] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [LastName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [Age] INT DEFAULT 0,
  [Country] INT DEFAULT 0,
  [Coach] BOOLEAN DEFAULT 0,
  [GM] BOOLEAN DEFAULT 0,
  [CoachLevel] INT DEFAULT 0,
  [ContractYears] INT DEFAULT 0,
  [ContractPer] INT DEFAULT 0,
  [Ambition] INT DEFAULT 0,
  [Integrity] INT DEFAULT 0,
  [Greed] INT DEFAULT 0,
  [Personality] INT DEFAULT 0,
  [Discipline] INT DEFAULT 0,
  [PlayerPref] INT DEFAULT 0,
  [Rotation] INT DEFAULT 0,
  [OffPace] INT DEFAULT 0,
  [DefIntensity] INT DEFAULT 0,
  [CrashOffReb] INT DEFAULT 0,
  [CrashDefReb] INT DEFAULT 0,
  [ZoneD] INT DEFAULT 0,
  [FullCtD] INT DEFAULT 0,
  [Strategy] INT DEFAULT 0,
  [Strategy_POT] INT DEFAULT 0,
  [DevPlayers] INT DEFAULT 0,
  [DevPlayers_POT] INT DEFAULT 0,
  [EvalOff] INT DEFAULT 0,
  [EvalOff_POT] INT DEFAULT 0,
  [EvalDef] INT DEFAULT 0,
  [EvalDef_POT] INT DEFAULT 0,
  [EvalPot] INT DEFAULT 0,
  [EvalPot_POT] INT DEFAULT 0,
  [ProCoachWins] INT DEFAULT 0,
  [ProCoachLosses] INT DEFAULT 0,
  [ProCoachPlayoffs] INT DEFAULT 0,
  [ProCoachTitles] INT DEFAULT 0,
  [ProCoachExperience] INT DEFAULT 0,
  [DLCoachWins] INT DEFAULT 0,
  [DLCoachLosses] INT DEFAULT 0,
  [DLCoachPlayoffs] INT DEFAULT 0,
  [DLCoachTitles] INT DEFAULT 0,
  [DLCoachExperience] INT DEFAULT 0,
  [EuroCoachWins] INT DEFAULT 0,
  [EuroCoachLosses] INT DEFAULT 0,
  [EuroCoachPlayoffs] INT DEFAULT 0,
  [EuroCoachTitles] INT DEFAULT 0,
  [EuroCoachExperience] INT DEFAULT 0,
  [GMPlayoffs] INT DEFAULT 0,
  [GMTitles] INT DEFAULT 0,
  [GMWinSeasons] INT DEFAULT 0
);
INSERT INTO [Nonplayers_Post] SELECT * FROM [Nonplayers_Pre];
CREATE TABLE [Awards] (
  [Season] INT DEFAULT 0,
  [AwardName] TEXT COLLATE NOCASE,
  [PlayerID] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0
);
CREATE TABLE [CoachHistory] (
  [Season] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [CoachName] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [Team] TEXT COLLATE NOCASE,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [Postseason] TEXT COLLATE NOCASE
);
CREATE TABLE [Champions] (
  [SeasonID] INT DEFAULT 0,
  [LeagueID] INT DEFAULT 0,
  [ChampID] INT DEFAULT 0,
  [Champs] TEXT COLLATE NOCASE,
  [ChampWins] INT DEFAULT 0,
  [Loser] TEXT COLLATE NOCASE,
  [LoserWins] INT DEFAULT 0
);
CREATE TABLE [Draft] (
  [SeasonID] INT DEFAULT 0,
  [Round] INT DEFAULT 0,
  [Pick] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [PlayerID] INT DEFAULT 0,
  [Team] TEXT COLLATE NOCASE,
  [TeamID] INT DEFAULT 0,
  [College] TEXT COLLATE NOCASE,
  [Position] TEXT COLLATE NOCASE
);
INSERT INTO [Draft] VALUES (2008,1,1,'Kelvin Ulmridge',324,'Dordale Ember Condors',25,'Central Selbrook','C');
INSERT INTO [Draft] VALUES (2008,1,2,'Alvin Vander',169,'Lanmoor Meadow Wolves',13,'Marford Tech','C');
INSERT INTO [Draft] VALUES (2008,1,3,'Cody Oswwood',217,'Havton Granite Ibexes',17,'Weswyn Tech','PF');
INSERT INTO [Draft] VALUES (2008,1,4,'Kendall Vanders',33,'Kessprings Gale Herons',3,'Tamford College','SF');
INSERT INTO [Draft] VALUES (2008,1,5,'Carlos Vickers',139,'Quargate Juniper Boars',11,'Central Normont','PF');
INSERT INTO [Draft] VALUES (2008,1,6,'Jacob Dunham',190,'Harmouth Mesa Moose',15,'Southern Wildale','SF');
INSERT INTO [Draft] VALUES (2008,1,7,'Mousadou Foam',211,'Havton Granite Ibexes',17,'Cameroon','SG');
INSERT INTO [Draft] VALUES (2008,1,8,'Felix Halfield',96,'Valwater Timber Ospreys',8,'Eastern Quarshire','SG');
INSERT INTO [Draft] VALUES (2008,1,9,'Travis Ulmcott',54,'Oakford Cobalt Elks',5,'Northern Holstone','PG');
INSERT INTO [Draft] VALUES (2008,1,10,'Tiago Costinho',274,'Ardford Lantern Seals',22,'Brazil','PG');
INSERT INTO [Draft] VALUES (2008,1,11,'Mitchell Eldhart',157,'Lanmoor Meadow Wolves',13,'Northern Dorshire','PG');
INSERT INTO [Draft] VALUES (2008,1,12,'Percy Wicking',1,'Belland Dusk Hares',1,'Selmont College','PG');
INSERT INTO [Draft] VALUES (2008,1,13,'Greg Lowrridge',219,'Havton Granite Ibexes',17,'Western Roshaven','PF');
INSERT INTO [Draft] VALUES (2008,1,14,'Cameron Elmstead',376,'Galville Hollow Vipers',29,'Northern Valhurst','C');
INSERT INTO [Draft] VALUES (2008,1,15,'Albert Bramick',27,'Kessprings Gale Herons',3,'Western Ashwood','PG');
INSERT INTO [Draft] VALUES (2008,1,16,'Micah Stedland',28,'Kessprings Gale Herons',3,'Glenridge University','PG');
INSERT INTO [Draft] VALUES (2008,1,17,'Maurice Brocklow',225,'Bryhaven River Mustangs',18,'Central Dorbrook','SG');
INSERT INTO [Draft] VALUES (2008,1,18,'Theo Blaylow',75,'Tamport Velvet Jackals',6,'Eastern Corcliff','PF');
INSERT INTO [Draft] VALUES (2008,1,19,'Lamar Stedwell',104,'Valwater Timber Ospreys',8,'Eastern Wildale','C');
INSERT INTO [Draft] VALUES (2008,1,20,'Leon Ulmton',305,'Brywater Amber Stags',24,'Western Ashwood','SF');
INSERT INTO [Draft] VALUES (2008,1,21,'Nadon Benaham',125,'Wesfield Marsh Coyotes',10,'Israel','SF');
INSERT INTO [Draft] VALUES (2008,1,22,'Daniel Ulmridge',51,'Pelcrest Indigo Cats',4,'Western Glenstone','C');
INSERT INTO [Draft] VALUES (2009,1,1,'Junfeng Wang',355,'Ketsprings Slate Badgers',28,'China','SG');
INSERT INTO [Draft] VALUES (2009,1,2,'Pengjun Chen',9,'Belland Dusk Hares',1,'China','PF');
INSERT INTO [Draft] VALUES (2009,1,3,'Elijah Pellridge',327,'Caldale Thistle Pumas',26,'Eastern Ardstone','PG');
INSERT INTO [Draft] VALUES (2009,1,4,'Isaiah Haskworth',124,'Wesfield Marsh Coyotes',10,'Central Torridge','SF');
INSERT INTO [Draft] VALUES (2009,1,5,'Donald Ashford',188,'Harmouth Mesa Moose',15,'Northern Calstone','SF');
INSERT INTO [Draft] VALUES (2009,1,6,'Omar Stedridge',49,'Pelcrest Indigo Cats',4,'Kesleigh University','PF');
INSERT INTO [Draft] VALUES (2009,1,7,'Nelson Blayby',182,'Ardwick Quarry Owls',14,'Southern Dorridge','C');
INSERT INTO [Draft] VALUES (2009,1,8,'Harold Elmstead',311,'Brywater Amber Stags',24,'Western Dunmore','C');
INSERT INTO [Draft] VALUES (2009,1,9,'Kelvin Morland',186,'Harmouth Mesa Moose',15,'Eastern Norwood','SG');
INSERT INTO [Draft] VALUES (2009,1,10,'Gianele Santari',159,'Lanmoor Meadow Wolves',13,'Italy','SG');
INSERT INTO [Draft] VALUES (2009,1,11,'Seroslav Karko',270,'Tormoor Harbor Terns',21,'Ukraine','PF');
INSERT INTO [Draft] VALUES (2009,1,12,'Felael Ibararro',178,'Ardwick Quarry Owls',14,'Puerto Rico','PF');
INSERT INTO [Draft] VALUES (2009,1,13,'Kyle Ulmwick',60,'Oakford Cobalt Elks',5,'Dalmore College','SF');
INSERT INTO [Draft] VALUES (2009,1,14,'Jonunas Kazauskas',367,'Galville Hollow Vipers',29,'Lithuania','SG');
INSERT INTO [Draft] VALUES (2009,1,15,'Russell Morner',388,'Falsprings Willow Rams',30,'Ashmont Tech','PF');
INSERT INTO [Draft] VALUES (2009,1,16,'Branas Dranar',258,'Ravmoor North Lynxes',20,'Serbia','PF');
INSERT INTO [Draft] VALUES (2009,1,17,'James Ramswood',356,'Ketsprings Slate Badgers',28,'Ravview College','SG');
INSERT INTO [Draft] VALUES (2009,1,18,'Harold Dorrwell',372,'Galville Hollow Vipers',29,'Eastern Cormont','SF');
INSERT INTO [Draft] VALUES (2009,1,19,'Leonard Pennfield',146,'Kesburg Prairie Bison',12,'Western Faldale','SG');
INSERT INTO [Draft] VALUES (2009,1,20,'Mason Saxwick',208,'Pelland Night Lions',16,'Western Selford','C');
INSERT INTO [Draft] VALUES (2009,1,21,'Felael Garandez',74,'Tamport Velvet Jackals',6,'Puerto Rico','PF');
INSERT INTO [Draft] VALUES (2009,1,22,'Darius Nashhart',184,'Harmouth Mesa Moose',15,'Central Cresstone','PG');
INSERT INTO [Draft] VALUES (2009,1,23,'Corey Fitchby',167,'Lanmoor Meadow Wolves',13,'Eastern Lorview','PF');
INSERT INTO [Draft] VALUES (2009,1,24,'Blake Craneworth',105,'Norvale Drift Cranes',9,'Eastern Wildale','PG');
INSERT INTO [Draft] VALUES (2009,1,25,'Ryan Nashwell',140,'Quargate Juniper Boars',11,'Cresshire College','PF');
INSERT INTO [Draft] VALUES (2010,1,1,'Troy Rowlton',654,'Belland Dusk Hares',1,'Eastern Lorview','PF');
INSERT INTO [Draft] VALUES (2010,1,2,'Kendall Grovford',648,'Pelland Night Lions',16,'Pelfield State','SF');
INSERT INTO [Draft] VALUES (2010,1,3,'Pioper Dabalski',670,'Lanmoor Meadow Wolves',13,'Poland','C');
INSERT INTO [Draft] VALUES (2010,1,4,'Rafe Caldales',643,'Wesfield Marsh Coyotes',10,'Argentina','SF');
INSERT INTO [Draft] VALUES (2010,1,5,'Cody Wendlow',623,'Harmouth Mesa Moose',15,'Brammont University','SF');
INSERT INTO [Draft] VALUES (2010,1,6,'Wade Saxton',630,'Ardford Lantern Seals',22,'Glenridge University','C');
INSERT INTO [Draft] VALUES (2010,1,7,'Max Ramsstead',664,'Caldale Thistle Pumas',26,'Northern Wesridge','PF');
INSERT INTO [Draft] VALUES (2010,1,8,'Shane Ashwood',594,'Kessprings Gale Herons',3,'Eastern Lanhurst','PF');
INSERT INTO [Draft] VALUES (2010,1,9,'Shawn Quillcott',632,'Bryhaven River Mustangs',18,'Central Wesview','SG');
INSERT INTO [Draft] VALUES (2010,1,10,'Darnell Garrfield',606,'Fenridge Frost Hounds',2,'Eastern Torridge','PG');
INSERT INTO [Draft] VALUES (2010,1,11,'Darnell Blaywick',618,'Valwater Timber Ospreys',8,'Western Wesstone','SF');
INSERT INTO [Draft] VALUES (2010,1,12,'Mickaut Dubois',641,'Norvale Drift Cranes',9,'France','PG');
INSERT INTO [Draft] VALUES (2010,1,13,'Greg Ashwell',639,'Valton Summit Marlins',23,'Eastern Keswyn','PF');
INSERT INTO [Draft] VALUES (2010,1,14,'Greg Kellcott',659,'Quargate Juniper Boars',11,'Bramridge University','PF');
INSERT INTO [Draft] VALUES (2010,1,15,'Anthony Saxfield',649,'Havton Granite Ibexes',17,'Bramridge University','PF');
INSERT INTO [Draft] VALUES (2010,1,16,'Ralph Pennman',631,'Marburg Iron Otters',7,'Western Kesleigh','PG');
INSERT INTO [Draft] VALUES (2010,1,17,'Albert Wickwell',610,'Kesburg Prairie Bison',12,'Eastern Keswyn','C');
INSERT INTO [Draft] VALUES (2010,1,18,'Tony Newbing',669,'Oakford Cobalt Elks',5,'Ketview University','PF');
INSERT INTO [Draft] VALUES (2010,1,19,'Hector Thornby',614,'Brywater Amber Stags',24,'Western Cormore','PF');
INSERT INTO [Draft] VALUES (2010,1,20,'Mark Radby',626,'Ardwick Quarry Owls',14,'Western Oakmont','PG');
INSERT INTO [Draft] VALUES (2010,1,21,'Carter Jastton',601,'Galville Hollow Vipers',29,'Ravview State','PG');
INSERT INTO [Draft] VALUES (2010,1,22,'James Newbridge',633,'Rosvale Rust Foxes',27,'Northern Harcliff','SF');
INSERT INTO [Draft] VALUES (2010,1,23,'Jamal Blaylow',620,'Tormoor Harbor Terns',21,'Weswyn Tech','C');
INSERT INTO [Draft] VALUES (2010,1,24,'Michael Vickers',651,'Kesfield Copper Gulls',19,'Central Salridge','PG');
INSERT INTO [Draft] VALUES (2010,1,25,'Sean Pennfield',615,'Ravmoor North Lynxes',20,'Melmore State','C');
INSERT INTO [Draft] VALUES (2010,1,26,'Oscar Kendick',600,'Dordale Ember Condors',25,'Western Falwyn','C');
INSERT INTO [Draft] VALUES (2010,1,27,'Mario Hollisridge',665,'Tamport Velvet Jackals',6,'none','C');
INSERT INTO [Draft] VALUES (2010,1,28,'Colin Pellland',621,'Falsprings Willow Rams',30,'Western Roshaven','PG');
INSERT INTO [Draft] VALUES (2010,1,29,'Aaron Trebridge',598,'Ketsprings Slate Badgers',28,'Northern Fencliff','SF');
INSERT INTO [Draft] VALUES (2010,1,30,'Lewis Ashby',628,'Pelcrest Indigo Cats',4,'Mardale University','SF');
INSERT INTO [Draft] VALUES (2010,2,1,'Fred Vickman',597,'Belland Dusk Hares',1,'Corshire University','SG');
INSERT INTO [Draft] VALUES (2010,2,2,'Caleb Vandwick',650,'Pelland Night Lions',16,'Dalmore College','C');
INSERT INTO [Draft] VALUES (2010,2,3,'Donald Merrridge',634,'Lanmoor Meadow Wolves',13,'Western Belhaven','PF');
INSERT INTO [Draft] VALUES (2010,2,4,'Elon Golari',617,'Wesfield Marsh Coyotes',10,'Israel','SG');
INSERT INTO [Draft] VALUES (2010,2,5,'Barry Ramsfield',609,'Harmouth Mesa Moose',15,'Tamleigh Tech','PF');
INSERT INTO [Draft] VALUES (2010,2,6,'Andre Morton',627,'Ardford Lantern Seals',22,'Dalmore College','SG');
INSERT INTO [Draft] VALUES (2010,2,7,'Frank Hollisstead',644,'Caldale Thistle Pumas',26,'Eastern Lorview','PF');
INSERT INTO [Draft] VALUES (2010,2,8,'Charles Ashwick',642,'Kessprings Gale Herons',3,'Eastern Norwood','SG');
INSERT INTO [Draft] VALUES (2010,2,9,'Douglas Quillham',596,'Bryhaven River Mustangs',18,'none','PG');
INSERT INTO [Draft] VALUES (2010,2,10,'Donald Dunton',612,'Fenridge Frost Hounds',2,'Falview College','SG');
INSERT INTO [Draft] VALUES (2010,2,11,'Louis Garrford',636,'Valwater Timber Ospreys',8,'Southern Pelhurst','PG');
INSERT INTO [Draft] VALUES (2010,2,12,'Edward Trebham',667,'Norvale Drift Cranes',9,'none','SG');
INSERT INTO [Draft] VALUES (2010,2,13,'Max Ramsfield',646,'Valton Summit Marlins',23,'Faldale State','PG');
INSERT INTO [Draft] VALUES (2010,2,14,'Harold Tullhart',622,'Quargate Juniper Boars',11,'Southern Havmore','SG');
INSERT INTO [Draft] VALUES (2010,2,15,'Bruce Caldner',593,'Havton Granite Ibexes',17,'Eastern Belford','SF');
INSERT INTO [Draft] VALUES (2010,2,16,'Jesse Stedland',629,'Marburg Iron Otters',7,'Western Oakmont','PF');
INSERT INTO [Draft] VALUES (2010,2,17,'Jonah Kellcott',663,'Kesburg Prairie Bison',12,'Western Fenview','SF');
INSERT INTO [Draft] VALUES (2010,2,18,'Carter Merrers',647,'Oakford Cobalt Elks',5,'Ravview College','SG');
INSERT INTO [Draft] VALUES (2010,2,19,'Andre Morhart',599,'Brywater Amber Stags',24,'Central Selshire','PF');
INSERT INTO [Draft] VALUES (2010,2,20,'Sergn Morcia',635,'Ardwick Quarry Owls',14,'Spain','C');
INSERT INTO [Draft] VALUES (2010,2,21,'Lame Thiou',658,'Galville Hollow Vipers',29,'Senegal','SF');
INSERT INTO [Draft] VALUES (2010,2,22,'Caleb Ulmwick',613,'Rosvale Rust Foxes',27,'Bramstone Tech','SF');
INSERT INTO [Draft] VALUES (2010,2,23,'Frank Ulmcott',607,'Tormoor Harbor Terns',21,'Northern Yarcliff','SG');
INSERT INTO [Draft] VALUES (2010,2,24,'Joseph Newbing',660,'Kesfield Copper Gulls',19,'Eastern Verhurst','C');
INSERT INTO [Draft] VALUES (2010,2,25,'Greg Larkstead',666,'Ravmoor North Lynxes',20,'Lanview Tech','PG');
INSERT INTO [Draft] VALUES (2010,2,26,'Marcus Thornford',605,'Dordale Ember Condors',25,'Quarshire University','C');
INSERT INTO [Draft] VALUES (2010,2,27,'Paul Pennlow',656,'Tamport Velvet Jackals',6,'Northern Fencliff','PG');
INSERT INTO [Draft] VALUES (2010,2,28,'Michael Morridge',637,'Falsprings Willow Rams',30,'Western Keshaven','SG');
INSERT INTO [Draft] VALUES (2010,2,29,'Quentin Caldwood',603,'Ketsprings Slate Badgers',28,'Falview College','SF');
INSERT INTO [Draft] VALUES (2010,2,30,'Patrick Ashmore',653,'Pelcrest Indigo Cats',4,'Western Ashwood','SF');
CREATE TABLE [HallOfFame] (
  [SeasonID] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [G] INT DEFAULT 0,
  [Points] INT DEFAULT 0,
  [Assists] INT DEFAULT 0,
  [Rebounds] INT DEFAULT 0,
  [Steals] INT DEFAULT 0,
  [Blocks] INT DEFAULT 0,
  [HOF] BOOLEAN DEFAULT 0
);
CREATE TABLE [Media] (
  [Day] INT DEFAULT 0,
  [League] INT DEFAULT 0,
  [Division] INT DEFAULT 0,
  [Title] TEXT COLLATE NOCASE,
  [Story] TEXT COLLATE NOCASE,
  [StoryType] INT DEFAULT 0,
  [StoryValue] INT DEFAULT 0,
  [RefID] INT DEFAULT 0,
  [MainTeam] INT DEFAULT 0,
  [SecondTeam] INT DEFAULT 0,
  [MainPlayer] INT DEFAULT 0
);
CREATE TABLE [PastStandings] (
  [Season] INT DEFAULT 0,
  [TeamID] INT DEFAULT 0,
  [Team] TEXT COLLATE NOCASE,
  [ConferenceID] INT DEFAULT 0,
  [ConferenceName] TEXT COLLATE NOCASE,
  [DivisionID] INT DEFAULT 0,
  [DivisionName] TEXT COLLATE NOCASE,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [WinPct] INT DEFAULT 0
);
CREATE TABLE [SeasonStats] (
  [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PlayerID] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [SeasonID] INT DEFAULT 0,
  [LeagueID] INT DEFAULT 0,
  [TeamID] INT DEFAULT 0,
  [Team] TEXT COLLATE NOCASE,
  [G] INT DEFAULT 0,
  [GS] INT DEFAULT 0,
  [Minutes] INT DEFAULT 0,
  [MPG] DOUBLE DEFAULT 0,
  [Points] INT DEFAULT 0,
  [PPG] DOUBLE DEFAULT 0,
  [FGA] INT DEFAULT 0,
  [FGM] INT DEFAULT 0,
  [FGPct] DOUBLE DEFAULT 0,
  [FTA] INT DEFAULT 0,
  [FTM] INT DEFAULT 0,
  [FTPct] DOUBLE DEFAULT 0,
  [FG3PA] INT DEFAULT 0,
  [FG3PM] INT DEFAULT 0,
  [FG3PPct] DOUBLE DEFAULT 0,
  [ORebs] INT DEFAULT 0,
  [DRebs] INT DEFAULT 0,
  [ORPG] DOUBLE DEFAULT 0,
  [dRPG] DOUBLE DEFAULT 0,
  [RPG] DOUBLE DEFAULT 0,
  [Assists] INT DEFAULT 0,
  [APG] DOUBLE DEFAULT 0,
  [Steals] INT DEFAULT 0,
  [SPG] DOUBLE DEFAULT 0,
  [Blocks] INT DEFAULT 0,
  [BPG] DOUBLE DEFAULT 0,
  [Turnovers] INT DEFAULT 0,
  [TOPG] DOUBLE DEFAULT 0,
  [DQ] INT DEFAULT 0,
  [DoubleDoubles] INT DEFAULT 0,
  [TripleDoubles] INT DEFAULT 0
);
CREATE TABLE [PlayoffRounds] (
  [Season] INT DEFAULT 0,
  [Round] INT DEFAULT 0,
  [HomeID] INT DEFAULT 0,
  [AwayID] INT DEFAULT 0,
  [HomeConf] INT DEFAULT 0,
  [AwayConf] INT DEFAULT 0,
  [HomeSeed] INT DEFAULT 0,
  [AwaySeed] INT DEFAULT 0,
  [HomeWins] INT DEFAULT 0,
  [AwayWins] INT DEFAULT 0
);
CREATE TABLE [PlayoffStats] (
  [Key] INTEGER PRIMARY KEY AUTOINCREMENT,
  [PlayerID] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [SeasonID] INT DEFAULT 0,
  [LeagueID] INT DEFAULT 0,
  [TeamID] INT DEFAULT 0,
  [Team] TEXT COLLATE NOCASE,
  [G] INT DEFAULT 0,
  [GS] INT DEFAULT 0,
  [Minutes] INT DEFAULT 0,
  [MPG] DOUBLE DEFAULT 0,
  [Points] INT DEFAULT 0,
  [PPG] DOUBLE DEFAULT 0,
  [FGA] INT DEFAULT 0,
  [FGM] INT DEFAULT 0,
  [FGPct] DOUBLE DEFAULT 0,
  [FTA] INT DEFAULT 0,
  [FTM] INT DEFAULT 0,
  [FTPct] DOUBLE DEFAULT 0,
  [FG3PA] INT DEFAULT 0,
  [FG3PM] INT DEFAULT 0,
  [FG3PPct] DOUBLE DEFAULT 0,
  [ORebs] INT DEFAULT 0,
  [DRebs] INT DEFAULT 0,
  [ORPG] DOUBLE DEFAULT 0,
  [dRPG] DOUBLE DEFAULT 0,
  [RPG] DOUBLE DEFAULT 0,
  [Assists] INT DEFAULT 0,
  [APG] DOUBLE DEFAULT 0,
  [Steals] INT DEFAULT 0,
  [SPG] DOUBLE DEFAULT 0,
  [Blocks] INT DEFAULT 0,
  [BPG] DOUBLE DEFAULT 0,
  [Turnovers] INT DEFAULT 0,
  [TOPG] DOUBLE DEFAULT 0,
  [DQ] INT DEFAULT 0,
  [DoubleDoubles] INT DEFAULT 0,
  [TripleDoubles] INT DEFAULT 0
);
CREATE TABLE [RetiredCoaches] (
  [CoachID] INT DEFAULT 0,
  [FirstName] TEXT COLLATE NOCASE,
  [LastName] TEXT COLLATE NOCASE,
  [Wins1] INT DEFAULT 0,
  [Losses1] INT DEFAULT 0,
  [Playoffs1] INT DEFAULT 0,
  [Titles1] INT DEFAULT 0,
  [Wins2] INT DEFAULT 0,
  [Losses2] INT DEFAULT 0,
  [Playoffs2] INT DEFAULT 0,
  [Titles2] INT DEFAULT 0,
  [Wins3] INT DEFAULT 0,
  [Losses3] INT DEFAULT 0,
  [Playoffs3] INT DEFAULT 0,
  [Titles3] INT DEFAULT 0
);
CREATE TABLE [RetiredJerseys] (
  [TeamID] INT DEFAULT 0,
  [Player] TEXT COLLATE NOCASE,
  [JerseyNumber] INT DEFAULT 0,
  [YearRetired] INT DEFAULT 0
);
CREATE TABLE [Transactions] (
  [PlayerID] INT DEFAULT 0,
  [PlayerName] TEXT COLLATE NOCASE,
  [Day] INT DEFAULT 0,
  [Season] INT DEFAULT 0,
  [TeamID] INT DEFAULT 0,
  [Transaction] TEXT COLLATE NOCASE
);
CREATE TABLE [Emails] (
  [ID] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Day] INT DEFAULT 0,
  [From] TEXT COLLATE NOCASE,
  [Subject] TEXT COLLATE NOCASE,
  [Message] TEXT COLLATE NOCASE,
  [Type] TEXT COLLATE NOCASE,
  [UserID] INT DEFAULT 0,
  [TeamID] INT DEFAULT 0,
  [Player] INT DEFAULT 0,
  [Read] INT DEFAULT 0,
  [ActionNeeded] INT DEFAULT 0,
  [ActionTaken] INT DEFAULT 0,
  [OtherTeamID] INT DEFAULT 0,
  [WeTrade1] INT DEFAULT 0,
  [WeTrade2] INT DEFAULT 0,
  [WeTrade3] INT DEFAULT 0,
  [WeTrade4] INT DEFAULT 0,
  [WeTrade5] INT DEFAULT 0,
  [YouTrade1] INT DEFAULT 0,
  [YouTrade2] INT DEFAULT 0,
  [YouTrade3] INT DEFAULT 0,
  [YouTrade4] INT DEFAULT 0,
  [YouTrade5] INT DEFAULT 0
);
CREATE TABLE [CoachNotes] (
  [CoachID] INT DEFAULT 0,
  [Notes] TEXT COLLATE NOCASE
);
CREATE TABLE [Calls] (
  [Id] INTEGER PRIMARY KEY AUTOINCREMENT,
  [Day] INT DEFAULT 0,
  [From] INT DEFAULT 0,
  [Subject] TEXT COLLATE NOCASE,
  [Taken] BOOLEAN DEFAULT 0,
  [UserID] INT DEFAULT 0
);
CREATE TABLE [Ratings] (
  [PlayerID] INT DEFAULT 0,
  [BballIQ] INT DEFAULT 0,
  [BballIQ_POT] INT DEFAULT 0,
  [Block] INT DEFAULT 0,
  [Block_POT] INT DEFAULT 0,
  [Defender] INT DEFAULT 0,
  [Defender_POT] INT DEFAULT 0,
  [Discipline] INT DEFAULT 0,
  [Discipline_POT] INT DEFAULT 0,
  [DrawFoul] INT DEFAULT 0,
  [DrawFoul_POT] INT DEFAULT 0,
  [DReb] INT DEFAULT 0,
  [DReb_POT] INT DEFAULT 0,
  [FG3] INT DEFAULT 0,
  [FG3_POT] INT DEFAULT 0,
  [FGD] INT DEFAULT 0,
  [FGD_POT] INT DEFAULT 0,
  [FGI] INT DEFAULT 0,
  [FGI_POT] INT DEFAULT 0,
  [FGJ] INT DEFAULT 0,
  [FGJ_POT] INT DEFAULT 0,
  [FT] INT DEFAULT 0,
  [FT_POT] INT DEFAULT 0,
  [Handling] INT DEFAULT 0,
  [Handling_POT] INT DEFAULT 0,
  [OReb] INT DEFAULT 0,
  [OReb_POT] INT DEFAULT 0,
  [Passing] INT DEFAULT 0,
  [Passing_POT] INT DEFAULT 0,
  [Scoring] INT DEFAULT 0,
  [Scoring_POT] INT DEFAULT 0,
  [Steal] INT DEFAULT 0,
  [Steal_POT] INT DEFAULT 0
);
CREATE TABLE [Scouted] (
  [PlayerID] INT DEFAULT 0,
  [Scouted] BOOLEAN DEFAULT 0,
  [Current] INT DEFAULT 0,
  [Potential] INT DEFAULT 0,
  [OrigCurrent] INT DEFAULT 0,
  [OrigPotential] INT DEFAULT 0,
  [MockRank] INT DEFAULT 0,
  [Inside] TEXT COLLATE NOCASE,
  [Outside] TEXT COLLATE NOCASE,
  [Handling] TEXT COLLATE NOCASE,
  [Passing] TEXT COLLATE NOCASE,
  [Rebounding] TEXT COLLATE NOCASE,
  [Defender] TEXT COLLATE NOCASE,
  [Blocking] TEXT COLLATE NOCASE,
  [Stealing] TEXT COLLATE NOCASE,
  [Scoring] TEXT COLLATE NOCASE
);
CREATE TABLE [MockDraft] (
  [Rank] INT DEFAULT 0,
  [PlayerID] INT DEFAULT 0,
  [PickTeam] INT DEFAULT 0
);
CREATE TABLE [FantasyGuide] (
  [PlayerID] INT DEFAULT 0,
  [Position] INT DEFAULT 0,
  [Rank] INT DEFAULT 0
);
CREATE TABLE [TopRookies] (
  [Position] INT DEFAULT 0,
  [Rank] INT DEFAULT 0,
  [PlayerID] INT DEFAULT 0,
  [PlayerMatch] TEXT COLLATE NOCASE
);
CREATE TABLE [SeasonPrev] (
  [TeamID] INT DEFAULT 0,
  [CoachID] INT DEFAULT 0,
  [ConfID] INT DEFAULT 0,
  [ConfRank] INT DEFAULT 0,
  [DivID] INT DEFAULT 0,
  [DivRank] INT DEFAULT 0,
  [Wins] INT DEFAULT 0,
  [Losses] INT DEFAULT 0,
  [PtsScored] TEXT COLLATE NOCASE,
  [PtsScoredRank] INT DEFAULT 0,
  [PtsAllowed] TEXT COLLATE NOCASE,
  [PtsAllowedRank] INT DEFAULT 0,
  [PlayerID1] INT DEFAULT 0,
  [PlayerID2] INT DEFAULT 0,
  [PlayerID3] INT DEFAULT 0,
  [PlayerID4] INT DEFAULT 0,
  [PlayerID5] INT DEFAULT 0,
  [PlayerID6] INT DEFAULT 0,
  [PlayerID7] INT DEFAULT 0,
  [PlayerID8] INT DEFAULT 0,
  [PlayerID9] INT DEFAULT 0,
  [PlayerID10] INT DEFAULT 0,
  [PlayerID11] INT DEFAULT 0,
  [PlayerID12] INT DEFAULT 0,
  [PPG1] DOUBLE DEFAULT 0,
  [PPG2] DOUBLE DEFAULT 0,
  [PPG3] DOUBLE DEFAULT 0,
  [PPG4] DOUBLE DEFAULT 0,
  [PPG5] DOUBLE DEFAULT 0,
  [PPG6] DOUBLE DEFAULT 0,
  [PPG7] DOUBLE DEFAULT 0,
  [PPG8] DOUBLE DEFAULT 0,
  [PPG9] DOUBLE DEFAULT 0,
  [PPG10] DOUBLE DEFAULT 0,
  [PPG11] DOUBLE DEFAULT 0,
  [PPG12] DOUBLE DEFAULT 0,
  [RPG1] DOUBLE DEFAULT 0,
  [RPG2] DOUBLE DEFAULT 0,
  [RPG3] DOUBLE DEFAULT 0,
  [RPG4] DOUBLE DEFAULT 0,
  [RPG5] DOUBLE DEFAULT 0,
  [RPG6] DOUBLE DEFAULT 0,
  [RPG7] DOUBLE DEFAULT 0,
  [RPG8] DOUBLE DEFAULT 0,
  [RPG9] DOUBLE DEFAULT 0,
  [RPG10] DOUBLE DEFAULT 0,
  [RPG11] DOUBLE DEFAULT 0,
  [RPG12] DOUBLE DEFAULT 0,
  [APG1] DOUBLE DEFAULT 0,
  [APG2] DOUBLE DEFAULT 0,
  [APG3] DOUBLE DEFAULT 0,
  [APG4] DOUBLE DEFAULT 0,
  [APG5] DOUBLE DEFAULT 0,
  [APG6] DOUBLE DEFAULT 0,
  [APG7] DOUBLE DEFAULT 0,
  [APG8] DOUBLE DEFAULT 0,
  [APG9] DOUBLE DEFAULT 0,
  [APG10] DOUBLE DEFAULT 0,
  [APG11] DOUBLE DEFAULT 0,
  [APG12] DOUBLE DEFAULT 0,
  [SPG1] DOUBLE DEFAULT 0,
  [SPG2] DOUBLE DEFAULT 0,
  [SPG3] DOUBLE DEFAULT 0,
  [SPG4] DOUBLE DEFAULT 0,
  [SPG5] DOUBLE DEFAULT 0,
  [SPG6] DOUBLE DEFAULT 0,
  [SPG7] DOUBLE DEFAULT 0,
  [SPG8] DOUBLE DEFAULT 0,
  [SPG9] DOUBLE DEFAULT 0,
  [SPG10] DOUBLE DEFAULT 0,
  [SPG11] DOUBLE DEFAULT 0,
  [SPG12] DOUBLE DEFAULT 0,
  [BPG1] DOUBLE DEFAULT 0,
  [BPG2] DOUBLE DEFAULT 0,
  [BPG3] DOUBLE DEFAULT 0,
  [BPG4] DOUBLE DEFAULT 0,
  [BPG5] DOUBLE DEFAULT 0,
  [BPG6] DOUBLE DEFAULT 0,
  [BPG7] DOUBLE DEFAULT 0,
  [BPG8] DOUBLE DEFAULT 0,
  [BPG9] DOUBLE DEFAULT 0,
  [BPG10] DOUBLE DEFAULT 0,
  [BPG11] DOUBLE DEFAULT 0,
  [BPG12] DOUBLE DEFAULT 0,
  [FG1] DOUBLE DEFAULT 0,
  [FG2] DOUBLE DEFAULT 0,
  [FG3] DOUBLE DEFAULT 0,
  [FG4] DOUBLE DEFAULT 0,
  [FG5] DOUBLE DEFAULT 0,
  [FG6] DOUBLE DEFAULT 0,
  [FG7] DOUBLE DEFAULT 0,
  [FG8] DOUBLE DEFAULT 0,
  [FG9] DOUBLE DEFAULT 0,
  [FG10] DOUBLE DEFAULT 0,
  [FG11] DOUBLE DEFAULT 0,
  [FG12] DOUBLE DEFAULT 0,
  [FT1] DOUBLE DEFAULT 0,
  [FT2] DOUBLE DEFAULT 0,
  [FT3] DOUBLE DEFAULT 0,
  [FT4] DOUBLE DEFAULT 0,
  [FT5] DOUBLE DEFAULT 0,
  [FT6] DOUBLE DEFAULT 0,
  [FT7] DOUBLE DEFAULT 0,
  [FT8] DOUBLE DEFAULT 0,
  [FT9] DOUBLE DEFAULT 0,
  [FT10] DOUBLE DEFAULT 0,
  [FT11] DOUBLE DEFAULT 0,
  [FT12] DOUBLE DEFAULT 0
);
CREATE TABLE [Rookies] (
  [RookieID] INT DEFAULT 0,
  [Credits] INT DEFAULT 0,
  [Strengths] TEXT COLLATE NOCASE,
  [Weaknesses] TEXT COLLATE NOCASE
);
COMMIT;
