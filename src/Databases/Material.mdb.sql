-- Bills of material (frmMain.MaterialRows.vb), read by position: BOM (0-5 shown, 6 quantity, 7-10 shown, 11 order, 12 unit price), the revised BOM, the cutting list and the exported summary (22 text columns).
CREATE TABLE BOM (子件 TEXT, 名称 TEXT, 物料 TEXT, 规格 TEXT, 单位 TEXT, 材质 TEXT, 用量 REAL, 宽 TEXT, 长 TEXT, 面积 TEXT, 焊接 TEXT, 序号 TEXT, 单价 REAL, 母件 TEXT);
INSERT INTO BOM VALUES ('C01', '侧板', '钢板', '2mm', '件', 'Q235', 2, '300', '500', '0.15', '是', '1', 12.5, 'P01'), ('C02', '底板', '钢板', '3mm', '件', 'Q235', 1, '500', '500', '0.25', '是', '2', 20, 'P01');
CREATE TABLE BOM_new_revise (母件 TEXT, ID TEXT, 名称 TEXT, 物料 TEXT, 用量 REAL, 宽 TEXT, 长 TEXT, 面积 TEXT, 焊接 TEXT);
INSERT INTO BOM_new_revise VALUES ('P01', 'C01', '侧板', '钢板', 2, '300', '500', '0.15', '是');
CREATE TABLE 立材部材切割表 (设备机种 TEXT, 料长和 TEXT, 下料数量 TEXT, 母件编码 TEXT);
INSERT INTO 立材部材切割表 VALUES ('A型', '1000', '2', 'P01-C01');
CREATE TABLE BOM_new_M_C (c1 TEXT, c2 TEXT, c3 TEXT, c4 TEXT, c5 TEXT, c6 TEXT, c7 TEXT, c8 TEXT, c9 TEXT, c10 TEXT, c11 TEXT, c12 TEXT, c13 TEXT, c14 TEXT, c15 TEXT, c16 TEXT, c17 TEXT, c18 TEXT, c19 TEXT, c20 TEXT, c21 TEXT, c22 TEXT);
