-- The document lines shown in Form单据编辑 (frmMain.TextMenuAndRefresh.vb RefreshAllData): flxs, 15 columns by position.
CREATE TABLE flxs (序号 TEXT, 编号 TEXT, 名称 TEXT, 规格 TEXT, 单位 TEXT, 数量 REAL, 单价 REAL, 金额 REAL, 仓库 TEXT, 领用人 TEXT, 部门 TEXT, 日期 TEXT, 审核 TEXT, 状态 TEXT, 备注 TEXT);
INSERT INTO flxs VALUES ('1', 'W001', '螺栓', 'M16', '套', 10, 2.5, 25, '一号库', '', '', '2014-01-01', '', '', '');
