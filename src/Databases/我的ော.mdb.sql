-- The document kinds of the 单据 tree (frmMain.TextMenuAndRefresh.vb RefreshAllData): column 0 the key, column 1 the text.
CREATE TABLE pzjbsz (id INTEGER, 名称 TEXT);
INSERT INTO pzjbsz VALUES (1, '生产出库单'), (2, '非生产出库单');
