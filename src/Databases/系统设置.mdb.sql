-- The system settings that MainModule.S reads by path (frmMain.PriceLimitRows.vb: the purchase-price list is loaded only when 购价限制 is on).
CREATE TABLE 系统设置 (路径 TEXT PRIMARY KEY, 值 TEXT);
INSERT INTO 系统设置 VALUES ('系统设置/购价限制/添加时检测/购价限制', 'True');
