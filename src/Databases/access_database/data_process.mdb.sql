-- The stored pictures (frmMain.TextFilesAndPictures.vb), one per xianguan.
CREATE TABLE init_select (xianguan TEXT, picture BLOB);
