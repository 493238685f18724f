-- The production orders (frmMain.TextMenuAndRefresh.vb RefreshAllData): column 1 is shown.
CREATE TABLE 生产订单 (编号 TEXT, 订单名称 TEXT);
INSERT INTO 生产订单 VALUES ('SC001', '一号楼钢构件'), ('SC002', '二号楼钢构件');
