-- The sample parameter file (frmMain.ParameterFiles.vb), copied to 參數範例.mdb: 命令设置 holds the five layer settings of each command.
CREATE TABLE 命令设置 (LAYER1 TEXT, LAYER2 TEXT, LAYER3 TEXT, LAYER4 TEXT, LAYER5 TEXT);
INSERT INTO 命令设置 VALUES ('1', '墙', '2*3', 'm2', ''), ('2', '柱', '0.4*0.4*3', 'm3', ''), ('3', '梁', '0.3*0.6*6', 'm3', '');
