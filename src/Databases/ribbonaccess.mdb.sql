-- The node tables of Form3构件's catalogue editor (Form3__.Editing.vb); keys are text. The catalogue roots (编号) are the jjcategory IDs of db.mdb whose children the tree loads.
CREATE TABLE 构件目录信息表 (编号 TEXT, 名称 TEXT, 目录 TEXT, 原目录ID TEXT, 转换名称 TEXT);
INSERT INTO 构件目录信息表 VALUES ('1', '混凝土构件', '1', '', ''), ('4', '砌体构件', '4', '', '');
-- A node (ID) under its catalogue (目录) and parent (name, ID1 the node again), with its imported picture.
CREATE TABLE 构件节点信息表 (目录 TEXT, ID TEXT, name TEXT, ID1 TEXT, 节点图片 BLOB);
INSERT INTO 构件节点信息表 VALUES ('1', '2', '1', '2', NULL), ('1', '3', '1', '3', NULL), ('4', '5', '4', '5', NULL);
CREATE TABLE 构件回应时间表 (节点ID TEXT, 节点名称 TEXT);
INSERT INTO 构件回应时间表 VALUES ('2', 'b×h×L'), ('3', 'b×h×H');
CREATE TABLE 构件出入次序表 (节点ID TEXT, 端口 TEXT, IP TEXT);
INSERT INTO 构件出入次序表 VALUES ('2', 'b', '0.3'), ('3', 'b', '0.5');
CREATE TABLE 构件节点参变量表 (节点ID TEXT);
INSERT INTO 构件节点参变量表 VALUES ('2'), ('3');
