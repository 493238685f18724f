-- Pipe block parameters (frmMain.PriceLists.vb LoadPrimaryRows): Billparam lists the elements in LyOrder; BendParam holds the bends of each element (BLOCK = ELEMENT) in BlockOrder.
CREATE TABLE Billparam (ELEMENT TEXT, TYPE TEXT, NO TEXT, NAME TEXT, "FOR/TYPE" TEXT, INNERDIAMETER REAL, PIPEANGLE REAL, BENDANGLE REAL, MATERIAL TEXT, DdlUnit TEXT, EnglishBendAngle TEXT, LyOrder INTEGER);
INSERT INTO Billparam VALUES ('P1', 'PIPE', '1', 'MAIN LINE', 'A', 100, 0, 90, 'STEEL', 'mm', '90', 1), ('P2', 'PIPE', '2', 'BRANCH LINE', 'B', 50, 0, 45, 'STEEL', 'mm', '45', 2);
CREATE TABLE BendParam (BLOCK TEXT, MODEL TEXT, PIPENAME TEXT, ABBR TEXT, DIM REAL, ANGLE REAL, BENDR REAL, SPACE REAL, GAP REAL, AMOUNT INTEGER, BlockOrder INTEGER);
INSERT INTO BendParam VALUES ('P1', 'B90', 'MAIN LINE', 'E1', 100, 90, 150, 500, 5, 2, 1), ('P1', 'B45', 'MAIN LINE', 'E2', 100, 45, 150, 300, 5, 1, 2), ('P2', 'B45', 'BRANCH LINE', 'E3', 50, 45, 75, 200, 3, 1, 1);
