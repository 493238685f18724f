-- The generated list (frmMain.ItemExport.vb ExportToDatabase): sxd takes cells 1 to 21 of DataGridViewX6 as text; the file is then copied over the project file.
CREATE TABLE sxd (c1 TEXT, c2 TEXT, c3 TEXT, c4 TEXT, c5 TEXT, c6 TEXT, c7 TEXT, c8 TEXT, c9 TEXT, c10 TEXT, c11 TEXT, c12 TEXT, c13 TEXT, c14 TEXT, c15 TEXT, c16 TEXT, c17 TEXT, c18 TEXT, c19 TEXT, c20 TEXT, c21 TEXT);
