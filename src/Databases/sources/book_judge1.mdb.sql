-- The blank report file (frmMain.ReportFiles.vb OnReportFileOk copies it to book_judge.mdb); no code reads it, so it holds no table.
VACUUM;
