-- The parts of each component (frmMain.PartsGrid.vb): one table per component, named by its tree node text, read newest first by table_tiem.
CREATE TABLE 底座 (table_tiem TEXT, 配件号 TEXT, 名称 TEXT, 材料 TEXT, 封装 TEXT, 包号 TEXT, 单位 TEXT, 规格 TEXT, 数量 REAL, 备注 TEXT, 扩展1 TEXT, 扩展2 TEXT, 分件号 TEXT, 总需量 REAL, 叠加数 REAL, 数控量 TEXT);
INSERT INTO 底座 VALUES ('2014-01-02', 'DZ-01', '底板', 'Q235', '', 'B1', '件', '400*300*12', 1, '', '', '', 'DZ-01-1', 1, 1, '1'), ('2014-01-01', 'DZ-02', '地脚螺栓', '45#', '', 'B1', '套', 'M16*300', 4, '', '', '', 'DZ-02-1', 4, 1, '4');
CREATE TABLE 支架 (table_tiem TEXT, 配件号 TEXT, 名称 TEXT, 材料 TEXT, 封装 TEXT, 包号 TEXT, 单位 TEXT, 规格 TEXT, 数量 REAL, 备注 TEXT, 扩展1 TEXT, 扩展2 TEXT, 分件号 TEXT, 总需量 REAL, 叠加数 REAL, 数控量 TEXT);
INSERT INTO 支架 VALUES ('2014-01-02', 'ZJ-01', '立柱', 'Q235', '', 'B2', '件', 'L50*5', 2, '', '', '', 'ZJ-01-1', 2, 1, '2'), ('2014-01-01', 'ZJ-02', '横撑', 'Q235', '', 'B2', '件', 'L40*4', 2, '', '', '', 'ZJ-02-1', 2, 1, '2');
CREATE TABLE 连接板 (table_tiem TEXT, 配件号 TEXT, 名称 TEXT, 材料 TEXT, 封装 TEXT, 包号 TEXT, 单位 TEXT, 规格 TEXT, 数量 REAL, 备注 TEXT, 扩展1 TEXT, 扩展2 TEXT, 分件号 TEXT, 总需量 REAL, 叠加数 REAL, 数控量 TEXT);
INSERT INTO 连接板 VALUES ('2014-01-01', 'LJ-01', '连接板', 'Q235', '', 'B3', '件', '200*100*8', 4, '', '', '', 'LJ-01-1', 4, 1, '4');
