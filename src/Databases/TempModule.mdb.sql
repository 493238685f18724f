-- The picture of the current module (frmMain.ModulePictureAndBranches.vb): one image in data.
CREATE TABLE Module (data BLOB);
