-- The code tree (frmMain.CategoryTree.vb): fromataa holds the codes (name, zero-padded digits) and their names.
CREATE TABLE fromataa (name TEXT, 名称 TEXT);
INSERT INTO fromataa VALUES ('110000000', '土建工程'), ('120000000', '安装工程');
