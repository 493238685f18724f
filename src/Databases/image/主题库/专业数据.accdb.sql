-- The theme library of Form3 (Form3.Load.vb): node types and travel types looked up by 序号 or 子类, the 专业范围 of each 标题, and the four side trees (column 0 the node key, column 1 the text; detailer and travelynode add columns 8 to 11 to the text).
-- travenodetype: a labour entry (序号) of a quota row's 综合工日 list; Form3 puts 标题, 简称 and 地形分类 into the cells that CalculateTotals reads as its standard, market and cost prices.
CREATE TABLE travenodetype (标题 TEXT, 简称 TEXT, 地形分类 TEXT, 序号 TEXT);
INSERT INTO travenodetype VALUES ('85', '120', '100', '普工'), ('110', '160', '140', '技工');
-- traveltype: a material entry (子类, its "/" path) of the 主材/辅材 lists, or a machine entry (序号) of the 机械 list.
CREATE TABLE traveltype (标题 TEXT, 地形分类 TEXT, 子类 TEXT, 简称 TEXT, 数字化格式 TEXT, 序号 TEXT);
INSERT INTO traveltype VALUES ('水泥', '360', '水泥/P.O42.5/袋装/50kg/t', '400', '', '1.02'), ('圆钉', '5.5', '圆钉/50mm/铁钉/1kg/kg', '6.5', '', '1'), ('履带式推土机', '820', '780', '台班', '', '履带式推土机');
-- Detree: the 专业范围 of a quota number (标题).
CREATE TABLE Detree (专业范围 TEXT, 标题 TEXT);
INSERT INTO Detree VALUES ('建筑工程', '1-1'), ('建筑工程', '1-20'), ('建筑工程', '3-1');
-- The side trees: seraeerly (labour, TreeView1), detailer (main materials, TreeView2), travelynode (auxiliary materials, TreeView3), relatedtraver (machines, TreeView4).
CREATE TABLE seraeerly (id INTEGER, 名称 TEXT);
INSERT INTO seraeerly VALUES (1, '普工'), (2, '技工');
CREATE TABLE relatedtraver (id INTEGER, 名称 TEXT);
INSERT INTO relatedtraver VALUES (1, '履带式推土机'), (2, '自卸汽车');
CREATE TABLE detailer (id INTEGER, 名称 TEXT, 分类 TEXT, 简称 TEXT, 地形分类 TEXT, 子类 TEXT, 数字化格式 TEXT, 序号 TEXT, 规格 TEXT, 材质 TEXT, 长 TEXT, 宽 TEXT);
INSERT INTO detailer VALUES (1, '水泥', '建材', 'SN', '', '', '', '1', '/P.O42.5', '/袋装', '/50kg', '/t'), (2, '标准砖', '建材', 'BZZ', '', '', '', '2', '/240×115×53', '/黏土', '/2.6kg', '/千块');
CREATE TABLE travelynode (id INTEGER, 名称 TEXT, 分类 TEXT, 简称 TEXT, 地形分类 TEXT, 子类 TEXT, 数字化格式 TEXT, 序号 TEXT, 规格 TEXT, 材质 TEXT, 长 TEXT, 宽 TEXT);
INSERT INTO travelynode VALUES (1, '圆钉', '五金', 'YD', '', '', '', '1', '/50mm', '/铁钉', '/1kg', '/kg'), (2, '镀锌铁丝', '五金', 'DXTS', '', '', '', '2', '/22#', '/镀锌', '/1kg', '/kg');
