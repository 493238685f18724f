-- The blank user template (frmMain.Totals.vb), copied to the file the user names and filled with DuanZhuAll rows.
CREATE TABLE DuanZhuAll (序号 TEXT, 名称 TEXT, 公式 TEXT, 单位 TEXT, 备注 TEXT);
