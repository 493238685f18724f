-- Entries of each Form3 TreeView1 node (Form3.SaveAndTotals.vb LoadEntriesFromDatabase), by node text (treename): the labour item, its standard, market and cost prices (mikyüzde, degyüzde, mikdar) and unit.
CREATE TABLE devtreeview (treename TEXT, proname TEXT, mikyüzde REAL, degyüzde REAL, mikdar REAL, birim TEXT);
INSERT INTO devtreeview VALUES ('普工', '普通工', 85, 120, 100, '工日'), ('技工', '一般技工', 110, 160, 140, '工日');
