-- Purchase price limits (frmMain.PriceLimitRows.vb), read by position: CustomList (0 part number, 1-5 shown, 6 quantity, 7-10 shown, 11 Yes/No, 12 unit price) and the EntryList rows of each part.
CREATE TABLE CustomList (零件材料号 TEXT, 名称 TEXT, 物料 TEXT, 规格 TEXT, 单位 TEXT, 材质 TEXT, 数量 REAL, 供应商 TEXT, 品牌 TEXT, 型号 TEXT, 备注 TEXT, 限价 BOOLEAN, 单价 REAL);
INSERT INTO CustomList VALUES ('L001', '铜排', '铜', 'TMY-40*4', 'kg', 'T2', 10, '', '', '', '', 0, 68.5), ('L002', '铜线', '铜', 'BV-2.5', 'm', 'T2', 100, '', '', '', '', 1, 2.1);
CREATE TABLE EntryList (铜材版本号 TEXT, 铜材名称 TEXT, 数量 REAL, 操作人 TEXT, 日期 TEXT, 系数 REAL, 零件材料号 TEXT);
INSERT INTO EntryList VALUES ('V1', '铜排', 10, '张三', '2014-01-01', 1.0, 'L001');
