-- The 序列录入 scheme (frmMain.ProjectGridEdit.vb ExportGridToAccess, opened as "db.accdb" in the current folder): eight text columns, cells 0 to 7 of the grid.
CREATE TABLE 序列录入 (c1 TEXT, c2 TEXT, c3 TEXT, c4 TEXT, c5 TEXT, c6 TEXT, c7 TEXT, c8 TEXT);
