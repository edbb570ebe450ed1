-- seed.unnamedproduct.sql: a product not yet given a short name or batch prefix, for the bulk product
-- editor's Auto shortname / Auto batchprefix (MASTER_BULK_PRODUCT).
INSERT INTO Master_Product (Name, Root, Parent, Child, IsGroup, Supplier, Tax, BenefitName, Location, DefaultQty, Shortname, BarCode, BatchPrefix, Batch, AutoBatch, Package, Description, FQty) VALUES
('ERASER', 'PRODUCT', 'STATIONERY', 'ERASER', 0, 6, 36, 1, 2, 1, '', '', NULL, 1, 1, '1NOS', '', 0)
GO
