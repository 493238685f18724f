-- Section tables of Form3 (Form3.TreesAndRows.vb): tb_dl, tb_cl and tb_dzx are looked up by the node text of TreeView2, 3 and 4 (MC, as the detailer, travelynode and relatedtraver rows of 专业数据.accdb show it): class, standard, market and cost prices (DLX, DLY, MD), WD, and the quantity multiplier PS; tb_z gives, for each 专业 of Form3's combo (djesk detree.tname), the text that choosing it puts in TextBox2.
CREATE TABLE tb_dl (MC TEXT, FL TEXT, DLX REAL, DLY REAL, MD REAL, WD REAL, PS REAL);
INSERT INTO tb_dl VALUES ('水泥/P.O42.5/袋装/50kg/t', '建材', 360, 420, 400, 0, 1.02), ('标准砖/240×115×53/黏土/2.6kg/千块', '建材', 230, 380, 350, 0, 1);
CREATE TABLE tb_cl (MC TEXT, FL TEXT, DLX REAL, DLY REAL, MD REAL, WD REAL, PS REAL);
INSERT INTO tb_cl VALUES ('圆钉/50mm/铁钉/1kg/kg', '五金', 5.5, 7, 6.5, 0, 1), ('镀锌铁丝/22#/镀锌/1kg/kg', '五金', 6, 7.5, 7, 0, 1);
CREATE TABLE tb_dzx (MC TEXT, FL TEXT, DLX REAL, DLY REAL, MD REAL, WD REAL);
INSERT INTO tb_dzx VALUES ('履带式推土机', '台班', 735, 820, 780, 0), ('自卸汽车', '台班', 480, 560, 530, 0);
CREATE TABLE tb_z (zmc TEXT, dyzz TEXT);
INSERT INTO tb_z VALUES ('建筑工程', '房屋建筑的土石方、砌筑及安装工程。');
