-- The standard material list (frmMain.RecordDetails.vb LoadSelectedRecordDetails): one row per SYSTEMID, read by name; 替代品, 構成公式, 工時公式 and 備註 hold "；"-separated "SYSTEMID=factor" lists, left empty (NULL) where a material has none.
CREATE TABLE STDLIST (SYSTEMID TEXT PRIMARY KEY, 註解 TEXT, 單位 TEXT, "物料數量(可自行修改)" TEXT, 原數量 TEXT, 損耗量 TEXT, 損耗率 TEXT, 單位比例 TEXT, 替代品 TEXT, 構成公式 TEXT, 工時公式 TEXT, 備註 TEXT);
INSERT INTO STDLIST VALUES ('STD-001', '角钢 L50*5', 'kg', '3.77', '3.77', '0.19', '5%', '1', NULL, NULL, NULL, NULL);
