-- Item make-up (frmMain.ItemExport.vb ExportToDatabase): "<code>最外层" gives the "|"-lists of "table#factor" for one item code; each listed table is read by position (1 name, 2 unit, 3 unit price, 4-6 shown, 7 markup %, 8-11 shown, 13 full name).
CREATE TABLE "010101最外层" (xh TEXT, item TEXT, ChuCang TEXT, beizhu TEXT);
INSERT INTO "010101最外层" VALUES ('人工#1|', '材料#2|', '', '');
CREATE TABLE 人工 (编号 TEXT, 名称 TEXT, 单位 TEXT, 单价 REAL, 品牌 TEXT, 供应商 TEXT, 备注 TEXT, 加价率 TEXT, 型号 TEXT, 规格 TEXT, 材质 TEXT, 产地 TEXT, 类别 TEXT, 全称 TEXT);
INSERT INTO 人工 VALUES ('R01', '普工', '工日', 120, '', '', '', '0', '', '', '', '', '人工', '普通工人');
CREATE TABLE 材料 (编号 TEXT, 名称 TEXT, 单位 TEXT, 单价 REAL, 品牌 TEXT, 供应商 TEXT, 备注 TEXT, 加价率 TEXT, 型号 TEXT, 规格 TEXT, 材质 TEXT, 产地 TEXT, 类别 TEXT, 全称 TEXT);
INSERT INTO 材料 VALUES ('C01', '水泥', 't', 450, '海螺', '', '', '5', 'P.O', '42.5', '', '', '材料', '普通硅酸盐水泥');
