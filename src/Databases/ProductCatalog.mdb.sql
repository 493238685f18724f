-- The product catalogue of Form1 (Form1.TreeMarksAndPrices.vb, Form1.LoadAndSave.vb): CATALOG_HIER_DETAIL holds the levels of the catalogue tree (Level is the parent's id padded to 8 digits, the child's id one digit longer, PARENT_CATALOG_HIER the parent's text; the top level has Level 00000000), CATSUB_CATHIER the product categories of a leaf. A leaf whose key carries the code's marker at characters 8-10 filters the 定额 grid to the rows whose 定额编号 is that key.
CREATE TABLE CATALOG_HIER_DETAIL (Level TEXT, IDT_CATALOG_HIER_DETAIL TEXT, PARENT_CATALOG_HIER TEXT, CATALOG_HIER TEXT);
INSERT INTO CATALOG_HIER_DETAIL VALUES ('00000000', '1', '', '1');
INSERT INTO CATALOG_HIER_DETAIL VALUES ('10000000', '11', '1', '11'), ('10000000', '12', '1', '12');
INSERT INTO CATALOG_HIER_DETAIL VALUES ('12000000', '121', '12', '1210000CÍJ');
CREATE TABLE CATSUB_CATHIER (IDT_CATALOG_HIER_DETAIL INTEGER, CATEGORY_DESCRIPTION TEXT);
INSERT INTO CATSUB_CATHIER VALUES (11, '钢材'), (11, '水泥');
