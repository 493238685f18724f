-- The franchise accounts (frmMain.FranchiseTree.vb): month totals and the month lists of each person.
CREATE TABLE 总结算表 (总金额 REAL, 结算月 TEXT, 月份 TEXT, 加盟商 TEXT);
CREATE TABLE 实收总计表 (总实收 REAL, 结算月份 TEXT, 月份 TEXT, 加盟商 TEXT);
CREATE TABLE 基本信息 (月份 TEXT, 加盟商 TEXT, 当前姓名 TEXT);
CREATE TABLE 资产处置 (月份 TEXT, 加盟商 TEXT, 当前姓名 TEXT);
