-- seed.marginbatches.sql: second batches of sugar and rice, priced at a 35% margin (the 30-39.9999 band of
-- frmDiscountsettings, which no other batch is in) and numbered in later ID blocks of "Update Stock Value".
SET IDENTITY_INSERT Master_BatchList ON
INSERT INTO Master_BatchList (ID, BatchNo, Product, BDescription, Package, Size, PurchaseRate, SalesRate, Discount, Quantity, Openingstock, Comment3) VALUES
(15, 'AAA0002', 3, 'SUGAR ', '1KG', 1, 40, 54, 3, 50, 0, '0'),
(25, 'AAC0002', 5, 'RICE ', '5KG', 2, 240, 324, 3, 9, 0, '0')
SET IDENTITY_INSERT Master_BatchList OFF
GO
