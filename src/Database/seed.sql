-- seed.sql: data a new database needs so the forms and jobs in src/*.vb have something to work on.
-- Run after schema.sql. Values are literals; dates are 'MM/dd/yyyy' strings (SET DATEFORMAT mdy /
-- an English login, as the program itself assumes). The file is UTF-8: it holds Tamil product names
-- and the letter U+0986 that the report designer stores in place of ' (run it with sqlcmd -f 65001).
-- Login: company DEMO TRADERS (the company field of sqlcompany.ags must be exactly this name);
-- users ADMIN/admin, MANAGER/manager, CASHIER/cashier.

-- Logon looks the company up by name; CrystalReport reads ID 1.
SET IDENTITY_INSERT Master_Company ON
INSERT INTO Master_Company (ID, Name, Startdate, Enddate, Address1, Address2) VALUES
(1, 'DEMO TRADERS', '04/01/2026', '03/31/2027', '12 MAIN ROAD, T.NAGAR', 'CHENNAI 600017, TAMIL NADU')
SET IDENTITY_INSERT Master_Company OFF
GO

-- Plain-text passwords, as the code compares them.
SET IDENTITY_INSERT Master_User ON
INSERT INTO Master_User (ID, Name, Password, UserType) VALUES
(1, 'ADMIN', 'admin', 'ADMIN'),
(2, 'MANAGER', 'manager', 'MANAGER'),
(3, 'CASHIER', 'cashier', 'RETAILCASHIER')
SET IDENTITY_INSERT Master_User OFF
GO

-- One row per key the code reads from MAINFORM.GENERAL_OPTIONS_1 and _3 (groups 2 and 4: no keys read).
-- POINTS: points = value x POINTS / 100.
INSERT INTO General_Options (OptionGroup, OptionName, OptionValue) VALUES
(1, 'AUTOPRODUCTBARCODE', '1'),
(1, 'NOTDUPLICATEBARCODE', '1'),
(1, 'NOTDUPLICATESHORTNAME', '1'),
(1, 'DEFAULT_UNIT', '1'),
(1, 'AUTOBATCH', '0'),
(1, 'EXPIRYDATE', '0'),
(1, 'BATCH', '1'),
(1, 'WEIGHTSCALES', '0'),
(1, 'PRODUCTPOINTS', '0'),
(1, 'INCLUSIVERATE', '0'),
(1, 'DISABLE_SEARCH_EXCEPT_ADMIN', '0'),
(1, 'SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER', '0'),
(1, 'AUTO_POINTS_CUSTOMERID', '1'),
(1, 'STOP_STAFF_SEARCH_CASH', '0'),
(1, 'Usercashsearch1', '0'),
(1, 'Usercashsearch2', '0'),
(1, 'Usercashsearch3', '0'),
(3, 'POINTS', '1')
GO

-- PRODUCT_INFO: the Batch box starts ticked when this row exists.
INSERT INTO General_Settings (Description, Value1) VALUES
('ProductDetails', 'Batch')
GO

-- Parties, voucher-type accounts and one group row per party type (IsGroup=1, AccountType 0).
-- IDs 12 (contra), 33 (discount), 34 (tax) and 37 (account) are the ones MASTER_OP_STOCK hard-codes;
-- OPENINGSTOCK/CLOSINGSTOCK are the account names ACCOUNT_INFO exempts from the short-name check.
-- Voucher types 401-404 (cash/bank receipt/payment) and 407 (BILLAMOUNT, cf. InvoiceID("BILLAMOUNT_31",..))
-- are guesses; MAINFORM looks the first four up by PartyType only. Debit/Credit/Balance of the parties
-- match the vouchers below.
SET IDENTITY_INSERT Master_Account ON
INSERT INTO Master_Account (ID, Name, Root, Parent, Child, IsGroup, AccountType, PartyType, ShortName, FullName, Description, Street, Address1, Address2, City, State, Country, Phone1, PriceList, Debit, Credit, Balance, SalesDebit, PurchaseCredit, OpeningBalanceDebit) VALUES
(1, 'CASH', 'CASH', 'CASH IN HAND', 'CASH', 0, 1, 'CASH', '', 'CASH ACCOUNT', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(2, 'CITY BANK', 'BANK', 'BANK ACCOUNTS', 'CITY BANK', 0, 5, 'BANK', '', 'CITY BANK CURRENT A/C 0012345678', '', '', '', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(3, 'RAVI STORES', 'CUSTOMER', 'SUNDRY DEBTORS', 'RAVI STORES', 0, 3, 'CUSTOMER', '101', 'RAVI GENERAL STORES', '', '4 BAZAAR STREET', '4 BAZAAR STREET', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '9840011111', 'STANDARD', 1650, 500, 1150, 1650, NULL, 0),
(4, 'KUMAR AGENCIES', 'CUSTOMER', 'SUNDRY DEBTORS', 'KUMAR AGENCIES', 0, 3, 'CUSTOMER', '102', 'KUMAR AGENCIES', '', '22 MARKET ROAD', '22 MARKET ROAD', 'MADURAI, TAMIL NADU', 'MADURAI', 'TAMIL NADU', 'INDIA', '9840022222', 'STANDARD', 525, 525, 0, 525, NULL, 0),
(5, 'ANAND TEXTILES', 'CUSTOMER', 'SUNDRY DEBTORS', 'ANAND TEXTILES', 0, 3, 'CUSTOMER', '103', 'ANAND TEXTILES', '', '7 SILK STREET', '7 SILK STREET', 'SALEM, TAMIL NADU', 'SALEM', 'TAMIL NADU', 'INDIA', '9840033333', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(6, 'SRI BALAJI DISTRIBUTORS', 'SUPPLIER', 'SUNDRY CREDITORS', 'SRI BALAJI DISTRIBUTORS', 0, 4, 'SUPPLIER', '201', 'SRI BALAJI DISTRIBUTORS', '', '15 GODOWN STREET', '15 GODOWN STREET', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '9840044444', 'STANDARD', 1000, 3296, -2296, NULL, 3296, 0),
(7, 'GLOBAL FOODS', 'SUPPLIER', 'SUNDRY CREDITORS', 'GLOBAL FOODS', 0, 4, 'SUPPLIER', '202', 'GLOBAL FOODS PVT LTD', '', '3 INDUSTRIAL ESTATE', '3 INDUSTRIAL ESTATE', 'COIMBATORE, TAMIL NADU', 'COIMBATORE', 'TAMIL NADU', 'INDIA', '9840055555', 'STANDARD', 1000, 2100, -1100, NULL, 2100, 0),
(8, 'MURUGAN', 'STAFF', 'STAFF MEMBERS', 'MURUGAN', 0, 6, 'STAFF', '301', 'MURUGAN S', '', '9 TEMPLE STREET', '9 TEMPLE STREET', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '9840066666', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(9, 'LAKSHMI', 'STAFF', 'STAFF MEMBERS', 'LAKSHMI', 0, 6, 'STAFF', '302', 'LAKSHMI R', '', '11 LAKE VIEW ROAD', '11 LAKE VIEW ROAD', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '9840077777', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(10, 'COMMISSION RECEIVED', 'INCOME', 'DIRECT INCOME', 'COMMISSION RECEIVED', 0, 9, 'INCOME', '', 'COMMISSION RECEIVED', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(11, 'RENT', 'EXPENSES', 'INDIRECT EXPENSES', 'RENT', 0, 9, 'EXPENSES', '', 'RENT', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(12, 'CAPITAL ACCOUNT', 'LIABLITIES', 'CAPITAL AND LIABILITIES', 'CAPITAL ACCOUNT', 0, 12, 'LIABLITIES', '', 'CAPITAL ACCOUNT', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(13, 'FURNITURE', 'ASSERT', 'FIXED ASSETS', 'FURNITURE', 0, 17, 'ASSERT', '', 'FURNITURE', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(14, '1001', 'POINTSCUSTOMER', 'POINTS MEMBERS', '1001', 0, 14, 'POINTSCUSTOMER', '0', 'PRIYA', '', '5 GANDHI STREET', '5 GANDHI STREET', 'CHENNAI, TAMIL NADU', 'CHENNAI', 'TAMIL NADU', 'INDIA', '9840088888', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(15, 'SALARY', 'EXPENSES', 'INDIRECT EXPENSES', 'SALARY', 0, 9, 'EXPENSES', '', 'SALARY', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(16, 'SALES BILL', 'SALES', '', 'SALES BILL', 0, 101, 'SALES', '', 'SALES BILL', 'voucher type 101', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(17, 'SALES RETURN BILL', 'SALESRETURN', '', 'SALES RETURN BILL', 0, 102, 'SALESRETURN', '', 'SALES RETURN BILL', 'voucher type 102', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(18, 'SALES PERFORMA', 'SALESPERFORMA', '', 'SALES PERFORMA', 0, 103, 'SALESPERFORMA', '', 'SALES PERFORMA', 'voucher type 103', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(19, 'SALES ORDER', 'SALESORDER', '', 'SALES ORDER', 0, 104, 'SALESORDER', '', 'SALES ORDER', 'voucher type 104', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(20, 'DELIVERY NOTE', 'DELIVERYNOTE', '', 'DELIVERY NOTE', 0, 105, 'DELIVERYNOTE', '', 'DELIVERY NOTE', 'voucher type 105', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(21, 'PURCHASE BILL', 'PURCHASE', '', 'PURCHASE BILL', 0, 201, 'PURCHASE', '', 'PURCHASE BILL', 'voucher type 201', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(22, 'PURCHASE RETURN BILL', 'PURCHASERETURN', '', 'PURCHASE RETURN BILL', 0, 202, 'PURCHASERETURN', '', 'PURCHASE RETURN BILL', 'voucher type 202', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(23, 'PURCHASE PERFORMA', 'PURCHASEPERFORMA', '', 'PURCHASE PERFORMA', 0, 203, 'PURCHASEPERFORMA', '', 'PURCHASE PERFORMA', 'voucher type 203', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(24, 'PURCHASE ORDER', 'PURCHASEORDER', '', 'PURCHASE ORDER', 0, 204, 'PURCHASEORDER', '', 'PURCHASE ORDER', 'voucher type 204', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(25, 'MATERIAL RECEIPT', 'MATERIALRECEIPT', '', 'MATERIAL RECEIPT', 0, 205, 'MATERIALRECEIPT', '', 'MATERIAL RECEIPT', 'voucher type 205', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(26, 'INDENT ENTRY', 'INDENTENTRY', '', 'INDENT ENTRY', 0, 206, 'INDENTENTRY', '', 'INDENT ENTRY', 'voucher type 206', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(27, 'OPENING STOCK ENTRY', 'OPENINGSTOCK', '', 'OPENING STOCK ENTRY', 0, 301, 'OPENINGSTOCK', '', 'OPENING STOCK ENTRY', 'voucher type 301', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(28, 'SHORTAGES ENTRY', 'SHORTAGES', '', 'SHORTAGES ENTRY', 0, 302, 'SHORTAGES', '', 'SHORTAGES ENTRY', 'voucher type 302', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(29, 'EXCESS ENTRY', 'EXCESS', '', 'EXCESS ENTRY', 0, 303, 'EXCESS', '', 'EXCESS ENTRY', 'voucher type 303', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(30, 'PHYSICAL STOCK ENTRY', 'PHYSICALSTOCK', '', 'PHYSICAL STOCK ENTRY', 0, 304, 'PHYSICALSTOCK', '', 'PHYSICAL STOCK ENTRY', 'voucher type 304', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(31, 'BILL AMOUNT', 'BILLAMOUNT', '', 'BILL AMOUNT', 0, 407, 'BILLAMOUNT', '', 'BILL AMOUNT', 'voucher type 407', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(32, 'DAMAGED ENTRY', 'DAMAGED', '', 'DAMAGED ENTRY', 0, 305, 'DAMAGED', '', 'DAMAGED ENTRY', 'voucher type 305', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(33, 'DISCOUNT ALLOWED', 'EXPENSES', 'INDIRECT EXPENSES', 'DISCOUNT ALLOWED', 0, 9, 'EXPENSES', '', 'DISCOUNT ALLOWED', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(34, 'GST 0%', 'TAX', 'DUTIES AND TAXES', 'GST 0%', 0, 50, 'TAX', '', 'GST 0%', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(35, 'GST 5%', 'TAX', 'DUTIES AND TAXES', 'GST 5%', 0, 50, 'TAX', '', 'GST 5%', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(36, 'GST 12%', 'TAX', 'DUTIES AND TAXES', 'GST 12%', 0, 50, 'TAX', '', 'GST 12%', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(37, 'OPENINGSTOCK', 'ASSERT', 'CURRENT ASSETS', 'OPENINGSTOCK', 0, 17, 'ASSERT', '', 'OPENINGSTOCK', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(38, 'CLOSINGSTOCK', 'ASSERT', 'CURRENT ASSETS', 'CLOSINGSTOCK', 0, 17, 'ASSERT', '', 'CLOSINGSTOCK', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(39, 'EXPIRED STOCK ENTRY', 'EXPIREDSTOCK', '', 'EXPIRED STOCK ENTRY', 0, 306, 'EXPIREDSTOCK', '', 'EXPIRED STOCK ENTRY', 'voucher type 306', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(40, 'INTERNAL CONSUMPTION', 'INTERNALCONSUMPTION', '', 'INTERNAL CONSUMPTION', 0, 307, 'INTERNALCONSUMPTION', '', 'INTERNAL CONSUMPTION', 'voucher type 307', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(41, 'PRODUCTION ENTRY', 'PRODUCTION', '', 'PRODUCTION ENTRY', 0, 308, 'PRODUCTION', '', 'PRODUCTION ENTRY', 'voucher type 308', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(42, 'RAW MATERIAL ISSUE', 'RAWMATERIAL', '', 'RAW MATERIAL ISSUE', 0, 310, 'RAWMATERIAL', '', 'RAW MATERIAL ISSUE', 'voucher type 310', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(43, 'CASH RECEIPT', 'CASHRECEIPT', '', 'CASH RECEIPT', 0, 401, 'CASHRECEIPT', '', 'CASH RECEIPT', 'voucher type 401', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(44, 'CASH PAYMENT', 'CASHPAYMENT', '', 'CASH PAYMENT', 0, 402, 'CASHPAYMENT', '', 'CASH PAYMENT', 'voucher type 402', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(45, 'BANK RECEIPT', 'BANKRECEIPT', '', 'BANK RECEIPT', 0, 403, 'BANKRECEIPT', '', 'BANK RECEIPT', 'voucher type 403', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(46, 'BANK PAYMENT', 'BANKPAYMENT', '', 'BANK PAYMENT', 0, 404, 'BANKPAYMENT', '', 'BANK PAYMENT', 'voucher type 404', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(47, 'RECEIPT VOUCHER', 'RECEIPTVOUCHER', '', 'RECEIPT VOUCHER', 0, 405, 'RECEIPTVOUCHER', '', 'RECEIPT VOUCHER', 'voucher type 405', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(48, 'PAYMENT VOUCHER', 'PAYMENTVOUCHER', '', 'PAYMENT VOUCHER', 0, 406, 'PAYMENTVOUCHER', '', 'PAYMENT VOUCHER', 'voucher type 406', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(49, 'DEBIT BALANCE', 'DEBITBALANCE', '', 'DEBIT BALANCE', 0, 408, 'DEBITBALANCE', '', 'DEBIT BALANCE', 'voucher type 408', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(50, 'CREDIT BALANCE', 'CREDITBALANCE', '', 'CREDIT BALANCE', 0, 409, 'CREDITBALANCE', '', 'CREDIT BALANCE', 'voucher type 409', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(51, 'JOURNAL ENTRY', 'JOURNALENTRY', '', 'JOURNAL ENTRY', 0, 410, 'JOURNALENTRY', '', 'JOURNAL ENTRY', 'voucher type 410', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(52, 'DEBIT NOTE', 'DEBITNOTE_BILLS', '', 'DEBIT NOTE', 0, 411, 'DEBITNOTE_BILLS', '', 'DEBIT NOTE', 'voucher type 411', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(53, 'CREDIT NOTE', 'CREDITNOTE_BILLS', '', 'CREDIT NOTE', 0, 412, 'CREDITNOTE_BILLS', '', 'CREDIT NOTE', 'voucher type 412', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(60, 'CASH IN HAND', 'CASH', 'CASH', 'CASH IN HAND', 1, 0, 'CASH', '', 'CASH IN HAND', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(61, 'BANK ACCOUNTS', 'BANK', 'BANK', 'BANK ACCOUNTS', 1, 0, 'BANK', '', 'BANK ACCOUNTS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(62, 'SUNDRY DEBTORS', 'CUSTOMER', 'CUSTOMER', 'SUNDRY DEBTORS', 1, 0, 'CUSTOMER', '', 'SUNDRY DEBTORS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(63, 'SUNDRY CREDITORS', 'SUPPLIER', 'SUPPLIER', 'SUNDRY CREDITORS', 1, 0, 'SUPPLIER', '', 'SUNDRY CREDITORS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(64, 'STAFF MEMBERS', 'STAFF', 'STAFF', 'STAFF MEMBERS', 1, 0, 'STAFF', '', 'STAFF MEMBERS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(65, 'DIRECT INCOME', 'INCOME', 'INCOME', 'DIRECT INCOME', 1, 0, 'INCOME', '', 'DIRECT INCOME', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(66, 'INDIRECT EXPENSES', 'EXPENSES', 'EXPENSES', 'INDIRECT EXPENSES', 1, 0, 'EXPENSES', '', 'INDIRECT EXPENSES', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(67, 'CAPITAL AND LIABILITIES', 'LIABLITIES', 'LIABLITIES', 'CAPITAL AND LIABILITIES', 1, 0, 'LIABLITIES', '', 'CAPITAL AND LIABILITIES', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(68, 'FIXED ASSETS', 'ASSERT', 'ASSERT', 'FIXED ASSETS', 1, 0, 'ASSERT', '', 'FIXED ASSETS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(69, 'CURRENT ASSETS', 'ASSERT', 'ASSERT', 'CURRENT ASSETS', 1, 0, 'ASSERT', '', 'CURRENT ASSETS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(70, 'POINTS MEMBERS', 'POINTSCUSTOMER', 'POINTSCUSTOMER', 'POINTS MEMBERS', 1, 0, 'POINTSCUSTOMER', '', 'POINTS MEMBERS', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0),
(71, 'DUTIES AND TAXES', 'TAX', 'TAX', 'DUTIES AND TAXES', 1, 0, 'TAX', '', 'DUTIES AND TAXES', '', '', '', '', '', '', '', '', 'STANDARD', 0, 0, 0, NULL, NULL, 0)
SET IDENTITY_INSERT Master_Account OFF
GO

-- Unit 1 is DEFAULT_UNIT.
SET IDENTITY_INSERT Master_Unit ON
INSERT INTO Master_Unit (ID, Name, Qty) VALUES
(1, 'NOS', 1),
(2, 'KG', 1),
(3, 'BOX', 10),
(4, 'PKT', 1)
SET IDENTITY_INSERT Master_Unit OFF
GO

SET IDENTITY_INSERT Master_Benefit ON
INSERT INTO Master_Benefit (ID, Name) VALUES
(1, 'NO OFFER'),
(2, 'FESTIVAL OFFER')
SET IDENTITY_INSERT Master_Benefit OFF
GO

SET IDENTITY_INSERT Master_Location ON
INSERT INTO Master_Location (ID, Name) VALUES
(1, 'RACK A'),
(2, 'RACK B')
SET IDENTITY_INSERT Master_Location OFF
GO

SET IDENTITY_INSERT Master_Size ON
INSERT INTO Master_Size (ID, Name) VALUES
(1, 'STANDARD'),
(2, 'LARGE')
SET IDENTITY_INSERT Master_Size OFF
GO

-- Two product groups (IsGroup=1) and five products. Description holds the Tamil name.
-- DefaultUnit is the product's BASE row in Master_Pricelist; stock totals match the vouchers below.
SET IDENTITY_INSERT Master_Product ON
INSERT INTO Master_Product (ID, Name, Root, Parent, Child, IsGroup, Supplier, Tax, BenefitName, Location, DefaultUnit, DefaultQty, Shortname, BarCode, BatchPrefix, Batch, ExpiryDate, InclRate, Weightscale, Points, Status, AutoBatch, Package, Description, MinQty, MaxQty, OpeningStock, Purchase, PurchaseReturn, Sales, SalesReturn, PurchaseRate, SalesRate, MRP, DiscountRate, FQty) VALUES
(1, 'GROCERY', 'PRODUCT', 'PRODUCT', 'GROCERY', 1, NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', 0, 0, 0, 0, 0, 0, NULL, '', '', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
(2, 'STATIONERY', 'PRODUCT', 'PRODUCT', 'STATIONERY', 1, NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', 0, 0, 0, 0, 0, 0, NULL, '', '', NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL),
(3, 'SUGAR 1KG', 'PRODUCT', 'GROCERY', 'SUGAR 1KG', 0, 7, 35, 1, 1, 1, 1, '1', '0001', 'AAA', 1, 0, 0, 0, 1, 0, 1, '1KG', N'சர்க்கரை', 5, 100, 20, 50, 0, 20, 0, 40, 50, 55, 0, 0),
(4, 'TEA POWDER 250G', 'PRODUCT', 'GROCERY', 'TEA POWDER 250G', 0, 7, 35, 1, 1, 2, 1, '2', '0002', 'AAB', 1, 0, 0, 0, 1, 0, 1, '250G', N'தேயிலைத் தூள்', 5, 100, 30, 0, 0, 5, 0, 80, 100, 110, 0, 0),
(5, 'RICE 5KG', 'PRODUCT', 'GROCERY', 'RICE 5KG', 0, 6, 34, 1, 1, 3, 1, '3', '0003', 'AAC', 1, 0, 0, 0, 1, 0, 1, '5KG', N'அரிசி', 5, 100, 10, 10, 0, 2, 0, 240, 300, 320, 0, 0),
(6, 'NOTEBOOK 200 PAGES', 'PRODUCT', 'STATIONERY', 'NOTEBOOK 200 PAGES', 0, 6, 36, 1, 2, 4, 1, '4', '0004', 'AAD', 1, 0, 0, 0, 1, 0, 1, '200P', N'நோட்டுப் புத்தகம்', 5, 100, 40, 0, 0, 0, 0, 30, 45, 50, 0, 0),
(7, 'BALL PEN BLUE', 'PRODUCT', 'STATIONERY', 'BALL PEN BLUE', 0, 6, 36, 1, 2, 5, 1, '5', '0005', 'AAE', 1, 0, 0, 0, 1, 0, 1, '1NOS', N'பேனா', 5, 100, 200, 100, 0, 25, 0, 8, 10, 12, 0, 0)
SET IDENTITY_INSERT Master_Product OFF
GO

-- One BASE unit per product; pens are also sold by the box of 10 (UNIT1).
SET IDENTITY_INSERT Master_Pricelist ON
INSERT INTO Master_Pricelist (ID, Type, ProductName, Unit, Qty, PurchaseRate, MarginRate, MarginAmount, DiscountRate, DiscountAmount, Salesrate, Salesrate1, Salesrate2, Salesrate3, MRPRate, FreeProduct, FreeProductQty, Comments) VALUES
(1, 'BASE', 3, 4, 1, 40, 25, 10, 0, 0, 50, 49, 48, 47, 55, NULL, 0, ''),
(2, 'BASE', 4, 4, 1, 80, 25, 20, 0, 0, 100, 99, 98, 97, 110, NULL, 0, ''),
(3, 'BASE', 5, 4, 1, 240, 25, 60, 0, 0, 300, 299, 298, 297, 320, NULL, 0, ''),
(4, 'BASE', 6, 1, 1, 30, 50, 15, 0, 0, 45, 44, 43, 42, 50, NULL, 0, ''),
(5, 'BASE', 7, 1, 1, 8, 25, 2, 0, 0, 10, 9, 8, 7, 12, NULL, 0, ''),
(6, 'UNIT1', 7, 3, 10, 80, 18.75, 15, 0, 0, 95, 94, 93, 92, 120, NULL, 0, '')
SET IDENTITY_INSERT Master_Pricelist OFF
GO

-- One batch per product (BatchNo = the barcode MASTER_OP_STOCK scans). Quantity = current stock.
SET IDENTITY_INSERT Master_BatchList ON
INSERT INTO Master_BatchList (ID, BatchNo, Product, BDescription, Package, Size, PurchaseRate, SalesRate, Discount, Quantity, Openingstock, Comment3) VALUES
(1, 'AAA0001', 3, 'SUGAR ', '1KG', 1, 40, 50, 2, 50, 20, '0'),
(2, 'AAB0001', 4, 'TEA POWDER ', '250G', 1, 80, 100, 2, 25, 30, '0'),
(3, 'AAC0001', 5, 'RICE ', '5KG', 2, 240, 300, 2, 18, 10, '0'),
(4, 'AAD0001', 6, 'NOTEBOOK ', '200P', 1, 30, 45, 5, 40, 40, '0'),
(5, 'AAE0001', 7, 'BALL PEN ', 'BLUE', 1, 8, 10, 2, 275, 200, '0')
SET IDENTITY_INSERT Master_BatchList OFF
GO

-- The 15 margin bands frmDiscountsettings shows (it inserts any that are missing).
INSERT INTO Discount_Body (DiscountFrom, DiscountTo, DiscountRate) VALUES
(10, 19.9999, 0),
(20, 29.9999, 2),
(30, 39.9999, 3),
(40, 49.9999, 0),
(50, 59.9999, 5),
(60, 69.9999, 0),
(70, 79.9999, 0),
(80, 89.9999, 0),
(90, 99.9999, 0),
(100, 109.9999, 0),
(110, 119.9999, 0),
(120, 129.9999, 0),
(130, 139.9999, 0),
(140, 149.9999, 0),
(150, 159.9999, 0)
GO

-- Opening stock on the first day of the year (shape of MASTER_OP_STOCK's insert).
INSERT INTO OPENINGSTOCK_Header (VNo, Account, Contra, Pricelist, Date, BillTime, Quantity, FreeProductQty, TotalItems, Tax, Discount, Discount1, NetAmount, Systemname, Username, Status, CashAccount, CashReceipt, RoundedPaise, InvoiceValue, TowardsVNo, DiscountID, Gross, Netcharges, Company, ESTIMATEVALUE, RefVNo, Salesman, Message, Remarks6, RefDate, Remarks5) VALUES
('St_ADMIN_OPENING', 37, 12, 'STANDARD', '04/01/2026', '09:00:00', 300, 0, 5, 0, 0, 0, 8400, 'SERVER', 1, 1, 37, 0, 0, 8400, '', 33, 8400, 0, 1, 0, '', NULL, '', '', '', '0.00')
GO

INSERT INTO OPENINGSTOCK_Body (VNo, Product, Package, BatchNo, SalesRate, MRPRate, Purchaserate, UnitPurchaserate, Gross, Quantity, Pricelist, UnitQty, Unit, FreeProduct, FreeProductQty, DiscountRate, DiscountAmount, Tax, TaxAmount, NetAmount, OrderNo, MaterialNo, DeliveryNo, Variance, Weightscale, Weight, Inclrate, Company, Username, Systemname, Remarks2, othercostrate1, othercostrate2, othercostamount1, othercostamount2, deductionrate1, deductionamount1, SPInclrate) VALUES
('St_ADMIN_OPENING', 3, '', 1, 50, 55, 40, 40, 800, 20, 'STANDARD', 20, 1, NULL, 0, 0, 0, 34, 0, 800, '', '', '', 0, '', 0, 800, 1, 1, 'SERVER', '40', 0, 0, 0, 0, 0, 0, 40),
('St_ADMIN_OPENING', 4, '', 2, 100, 110, 80, 80, 2400, 30, 'STANDARD', 30, 2, NULL, 0, 0, 0, 34, 0, 2400, '', '', '', 0, '', 0, 2400, 1, 1, 'SERVER', '80', 0, 0, 0, 0, 0, 0, 80),
('St_ADMIN_OPENING', 5, '', 3, 300, 320, 240, 240, 2400, 10, 'STANDARD', 10, 3, NULL, 0, 0, 0, 34, 0, 2400, '', '', '', 0, '', 0, 2400, 1, 1, 'SERVER', '240', 0, 0, 0, 0, 0, 0, 240),
('St_ADMIN_OPENING', 6, '', 4, 45, 50, 30, 30, 1200, 40, 'STANDARD', 40, 4, NULL, 0, 0, 0, 34, 0, 1200, '', '', '', 0, '', 0, 1200, 1, 1, 'SERVER', '30', 0, 0, 0, 0, 0, 0, 30),
('St_ADMIN_OPENING', 7, '', 5, 10, 12, 8, 8, 1600, 200, 'STANDARD', 200, 5, NULL, 0, 0, 0, 34, 0, 1600, '', '', '', 0, '', 0, 1600, 1, 1, 'SERVER', '8', 0, 0, 0, 0, 0, 0, 8)
GO

-- Purchase bills ("PI-" numbers get a reference note in MASTER_BILLCLEAR). CashReceipt = cash paid on the bill.
INSERT INTO Purchase_Header (VNo, Date, Account, Quantity, Discount1, NetAmount, InvoiceValue, CashReceipt, CashRefund, RefVNo, RefDate, Message, Username, ESTIMATEVALUE) VALUES
('PI-1', '11/20/2026', 7, 50, 0, 2100, 2100, 0, 0, 'GF/1187', '11/19/2026', '', 1, 2100),
('PI-2', '12/05/2026', 6, 110, 0, 3296, 3296, 1000, 0, 'SB/552', '12/04/2026', 'Part paid in cash', 1, 3296)
GO

INSERT INTO Purchase_Body (VNo, Product, BatchNo, Unit, Quantity, UnitQty, FreeProductQty, SalesRate, PurchaseRate, MRPRate, DiscountRate, DiscountAmount, Tax, TaxAmount, Deductionrate1, Deductionamount1, NetAmount) VALUES
('PI-1', 3, 1, 1, 50, 50, 0, 50, 40, 55, 0, 0, 35, 100, 0, 0, 2100),
('PI-2', 5, 3, 3, 10, 10, 0, 300, 240, 320, 0, 0, 34, 0, 0, 0, 2400),
('PI-2', 7, 5, 5, 100, 100, 0, 10, 8, 12, 0, 0, 36, 96, 0, 0, 896)
GO

-- Sales bills (ID is the identity). Account 1 = cash sale. CashReceipt = cash taken on the bill.
INSERT INTO Sales_Header (VNo, Date, Account, Quantity, Discount1, NetAmount, InvoiceValue, CashReceipt, CashRefund, RefVNo, RefDate, Message, Username, Remarks4) VALUES
('SI-1', '12/01/2026', 3, 15, 0, 1050, 1050, 0, 0, '', '', '', 1, '0'),
('SI-2', '12/10/2026', 4, 10, 0, 525, 525, 200, 0, '', '', '', 3, '0'),
('SI-3', '12/15/2026', 1, 25, 0, 280, 280, 280, 0, '', '', 'Cash sale', 3, '0'),
('SI-4', '12/15/2026', 3, 2, 0, 600, 600, 0, 0, 'PO-77', '12/14/2026', '', 1, '0')
GO

INSERT INTO Sales_Body (VNo, Product, BatchNo, Unit, Quantity, UnitQty, FreeProductQty, SalesRate, PurchaseRate, MRPRate, DiscountRate, DiscountAmount, Tax, TaxAmount, Deductionrate1, Deductionamount1, NetAmount) VALUES
('SI-1', 3, 1, 1, 10, 10, 0, 50, 40, 55, 0, 0, 35, 25, 0, 0, 525),
('SI-1', 4, 2, 2, 5, 5, 0, 100, 80, 110, 0, 0, 35, 25, 0, 0, 525),
('SI-2', 3, 1, 1, 10, 10, 0, 50, 40, 55, 0, 0, 35, 25, 0, 0, 525),
('SI-3', 7, 5, 5, 25, 25, 0, 10, 8, 12, 0, 0, 36, 30, 0, 0, 280),
('SI-4', 5, 3, 3, 2, 2, 0, 300, 240, 320, 0, 0, 34, 0, 0, 0, 600)
GO

-- Bill-clearing vouchers as MASTER_BILLCLEAR saves them (header Account = party, Contra = cash).
INSERT INTO Cash_Header (VNo, Date, Type, Account, Contra, AccountType, NetAmount, Remarks, Username, Company) VALUES
('BA-1', '12/12/2026', 'CASH', 3, 1, 1, 500, '', 1, 1),
('BA-2', '12/15/2026', 'CASH', 7, 1, 1, 1000, '', 1, 1),
('BA-3', '12/15/2026', 'CASH', 4, 1, 1, 325, '', 3, 1)
GO

-- Receipts from customers settle their sales bills (CREDIT: Account = cash, Contra = party); the payment
-- to GLOBAL FOODS settles PI-1 (DEBIT: Account = party, Contra = cash). Open after this: SI-1 550,
-- SI-4 600 (RAVI STORES), PI-1 1100 (GLOBAL FOODS), PI-2 2296 (SRI BALAJI); SI-2 is fully paid.
INSERT INTO Cash_Body (VNo, Date, Type, TowardsVNo, Account, Contra, Amount, NetAmount, Comment1, Comment2, Comment3, Billingtime, Username, Discount) VALUES
('BA-1', '12/12/2026', 'CASH', 'SI-1', 1, 3, 500, 500, '', '', 'CREDIT', '12/12/2026 10:15:00 AM', 1, 0),
('BA-2', '12/15/2026', 'CASH', 'PI-1', 7, 1, 1000, 1000, '', '', 'DEBIT', '12/15/2026 11:30:00 AM', 1, 0),
('BA-3', '12/15/2026', 'CASH', 'SI-2', 1, 4, 325, 325, '', '', 'CREDIT', '12/15/2026 12:05:00 PM', 3, 0)
GO

INSERT INTO Daybook_Entry (SNo, Date, Debitaccount, Creditaccount, Amount, Narrations) VALUES
(1, '12/15/2026', 11, 1, 5000, 'Shop rent for December'),
(2, '12/15/2026', 1, 10, 750, 'Commission from agency')
GO

-- Attendance days of the two staff members for December 2026 (payroll and attendance reports).
INSERT INTO Staffpayroll (Account, Day, Present, Monthnames) VALUES
(8, '1', 1, '12-2026'),
(8, '2', 1, '12-2026'),
(8, '3', 1, '12-2026'),
(8, '4', 0.5, '12-2026'),
(8, '5', 1, '12-2026'),
(9, '1', 1, '12-2026'),
(9, '2', 0, '12-2026'),
(9, '3', 1, '12-2026'),
(9, '4', 1, '12-2026'),
(9, '5', 1, '12-2026')
GO

INSERT INTO Staffattendance (Account, Day, Present) VALUES
(8, '1', 1),
(8, '2', 1),
(8, '3', 1),
(8, '4', 0.5),
(8, '5', 1),
(9, '1', 1),
(9, '2', 0),
(9, '3', 1),
(9, '4', 1),
(9, '5', 1)
GO

-- One row per Case label of MAINFORM.MAIN_MENU_CLICK (CLICK MAIN_MENU_CLICK; M2_5_1 = day book,
-- M2_5_7 = report manager), report rows (CLICK MENUCLICK) and group rows (CLICK '').
-- MANAGE_REPORT.LOADTREE needs a "_" in every id (an id like "M1" makes it throw), and it attaches a
-- node under its id minus the last "_segment" only when that parent row exists, so M1_x, M3_x and the
-- two-part ids (M2_1, M10_8, ...) are root nodes; M10_2_3 sits under M10_2.
INSERT INTO Menu_Settings (REPORTID, REPORTNAME, HEADERTEXT, CLICK, VISIBLITY) VALUES
('M1_1', 'ACCOUNT INFO', 'ACCOUNT INFO', 'MAIN_MENU_CLICK', 1),
('M1_2', 'PRODUCT', 'PRODUCT', 'MAIN_MENU_CLICK', 1),
('M1_3', 'CUSTOMER', 'CUSTOMER', 'MAIN_MENU_CLICK', 1),
('M1_4', 'SUPPLIER', 'SUPPLIER', 'MAIN_MENU_CLICK', 1),
('M1_5', 'INCOME', 'INCOME', 'MAIN_MENU_CLICK', 1),
('M1_6', 'BANK', 'BANK', 'MAIN_MENU_CLICK', 1),
('M1_7', 'CASH', 'CASH', 'MAIN_MENU_CLICK', 1),
('M1_8', 'EXPENSES', 'EXPENSES', 'MAIN_MENU_CLICK', 1),
('M1_9', 'ASSETS', 'ASSETS', 'MAIN_MENU_CLICK', 1),
('M1_10', 'LIABILITIES', 'LIABILITIES', 'MAIN_MENU_CLICK', 1),
('M1_11', 'STAFF', 'STAFF', 'MAIN_MENU_CLICK', 1),
('M1_12', 'POINTS CUSTOMER', 'POINTS CUSTOMER', 'MAIN_MENU_CLICK', 1),
('M1_13', 'DISCOUNT SETTINGS', 'DISCOUNT SETTINGS', 'MAIN_MENU_CLICK', 1),
('M2_1', 'PURCHASE', 'PURCHASE', '', 1),
('M2_1_1', 'PURCHASE', 'PURCHASE', 'MAIN_MENU_CLICK', 1),
('M2_1_2', 'PURCHASE RETURN', 'PURCHASE RETURN', 'MAIN_MENU_CLICK', 1),
('M2_1_3', 'PURCHASE PERFORMA', 'PURCHASE PERFORMA', 'MAIN_MENU_CLICK', 1),
('M2_1_4', 'PURCHASE ORDER', 'PURCHASE ORDER', 'MAIN_MENU_CLICK', 1),
('M2_1_5', 'MATERIAL RECEIPT', 'MATERIAL RECEIPT', 'MAIN_MENU_CLICK', 1),
('M2_1_6', 'INDENT ENTRY', 'INDENT ENTRY', 'MAIN_MENU_CLICK', 1),
('M2_2', 'SALES', 'SALES', '', 1),
('M2_2_1', 'SALES', 'SALES', 'MAIN_MENU_CLICK', 1),
('M2_2_2', 'SALES RETURN', 'SALES RETURN', 'MAIN_MENU_CLICK', 1),
('M2_2_3', 'SALES PERFORMA', 'SALES PERFORMA', 'MAIN_MENU_CLICK', 1),
('M2_2_4', 'SALES ORDER', 'SALES ORDER', 'MAIN_MENU_CLICK', 1),
('M2_2_5', 'DELIVERY NOTE', 'DELIVERY NOTE', 'MAIN_MENU_CLICK', 1),
('M2_3', 'CASH AND BANK', 'CASH AND BANK', '', 1),
('M2_3_1', 'CASH RECEIPT', 'CASH RECEIPT', 'MAIN_MENU_CLICK', 1),
('M2_3_2', 'CASH BILL CLEARING', 'CASH BILL CLEARING', 'MAIN_MENU_CLICK', 1),
('M2_3_3', 'CASH PAYMENT', 'CASH PAYMENT', 'MAIN_MENU_CLICK', 1),
('M2_3_4', 'BANK RECEIPT', 'BANK RECEIPT', 'MAIN_MENU_CLICK', 1),
('M2_3_5', 'BANK PAYMENT', 'BANK PAYMENT', 'MAIN_MENU_CLICK', 1),
('M2_3_6', 'DEBIT BALANCE', 'DEBIT BALANCE', 'MAIN_MENU_CLICK', 1),
('M2_3_7', 'CREDIT BALANCE', 'CREDIT BALANCE', 'MAIN_MENU_CLICK', 1),
('M2_3_8', 'JOURNAL ENTRY', 'JOURNAL ENTRY', 'MAIN_MENU_CLICK', 1),
('M2_3_9', 'BANK BILL CLEARING', 'BANK BILL CLEARING', 'MAIN_MENU_CLICK', 1),
('M2_3_10', 'DAY CASH', 'DAY CASH', 'MAIN_MENU_CLICK', 1),
('M2_3_11', 'USER DAY CASH', 'USER DAY CASH', 'MAIN_MENU_CLICK', 1),
('M2_3_12', 'SHIFT RECEIPT', 'SHIFT RECEIPT', 'MAIN_MENU_CLICK', 1),
('M2_3_13', 'SHIFT PAYMENT', 'SHIFT PAYMENT', 'MAIN_MENU_CLICK', 1),
('M2_3_14', 'RECEIPT VOUCHER', 'RECEIPT VOUCHER', 'MAIN_MENU_CLICK', 1),
('M2_3_15', 'PAYMENT VOUCHER', 'PAYMENT VOUCHER', 'MAIN_MENU_CLICK', 1),
('M2_3_16', 'STAFF ATTENDANCE', 'STAFF ATTENDANCE', 'MAIN_MENU_CLICK', 1),
('M2_3_17', 'AGENCY ORDER', 'AGENCY ORDER', 'MAIN_MENU_CLICK', 1),
('M2_3_18', 'TRANSACTION ANALYSIS', 'TRANSACTION ANALYSIS', 'MAIN_MENU_CLICK', 1),
('M2_3_21', 'DEBIT NOTE BILLS', 'DEBIT NOTE BILLS', 'MAIN_MENU_CLICK', 1),
('M2_3_22', 'CREDIT NOTE BILLS', 'CREDIT NOTE BILLS', 'MAIN_MENU_CLICK', 1),
('M2_4', 'INVENTORY', 'INVENTORY', '', 1),
('M2_4_1', 'OPENING STOCK', 'OPENING STOCK', 'MAIN_MENU_CLICK', 1),
('M2_4_2', 'SHORTAGES', 'SHORTAGES', 'MAIN_MENU_CLICK', 1),
('M2_4_3', 'EXCESS', 'EXCESS', 'MAIN_MENU_CLICK', 1),
('M2_4_4', 'PHYSICAL STOCK', 'PHYSICAL STOCK', 'MAIN_MENU_CLICK', 1),
('M2_4_5', 'DAMAGED', 'DAMAGED', 'MAIN_MENU_CLICK', 1),
('M2_4_6', 'EXPIRED STOCK', 'EXPIRED STOCK', 'MAIN_MENU_CLICK', 1),
('M2_4_7', 'INTERNAL CONSUMPTION', 'INTERNAL CONSUMPTION', 'MAIN_MENU_CLICK', 1),
('M2_4_8', 'PRODUCTION', 'PRODUCTION', 'MAIN_MENU_CLICK', 1),
('M2_4_9', 'STOCK ENTRY', 'STOCK ENTRY', 'MAIN_MENU_CLICK', 1),
('M2_4_10', 'RAW MATERIAL', 'RAW MATERIAL', 'MAIN_MENU_CLICK', 1),
('M2_5', 'SPECIAL', 'SPECIAL', '', 1),
('M2_5_1', 'DAY BOOK', 'DAY BOOK', 'MAIN_MENU_CLICK', 1),
('M2_5_2', 'SALES ADJUSTMENT', 'SALES ADJUSTMENT', 'MAIN_MENU_CLICK', 1),
('M2_5_3', 'CANCEL SALES BILL', 'CANCEL SALES BILL', 'MAIN_MENU_CLICK', 1),
('M2_5_4', 'STAFF INCREMENT', 'STAFF INCREMENT', 'MAIN_MENU_CLICK', 1),
('M2_5_5', 'AUTO BATCH RATE', 'AUTO BATCH RATE', 'MAIN_MENU_CLICK', 1),
('M2_5_6', 'PRODUCT ANALYSIS', 'PRODUCT ANALYSIS', 'MAIN_MENU_CLICK', 1),
('M2_5_7', 'MANAGE REPORTS', 'MANAGE REPORTS', 'MAIN_MENU_CLICK', 1),
('M3_1', 'BACKUP', 'BACKUP', 'MAIN_MENU_CLICK', 1),
('M3_2', 'RESTORE', 'RESTORE', 'MAIN_MENU_CLICK', 1),
('M10_1', 'ACCOUNT REPORTS', 'ACCOUNT REPORTS', '', 1),
('M10_1_1', 'CUSTOMER LIST', 'CUSTOMER LIST', 'MENUCLICK', 1),
('M10_1_2', 'CUSTOMER LEDGER', 'CUSTOMER LEDGER', 'MENUCLICK', 1),
('M10_2', 'STAFF REPORTS', 'STAFF REPORTS', '', 1),
('M10_2_3', 'PAYROLL', 'PAYROLL', '', 1),
('M10_2_3_7', 'STAFF PAYROLL', 'STAFF PAYROLL', 'MENUCLICK', 1),
('M10_8', 'DETAIL REPORTS', 'DETAIL REPORTS', '', 1),
('M10_8_1', 'SALES BILL DETAIL', 'SALES BILL DETAIL', 'MENUCLICK', 1),
('M10_8_2', 'ATTENDANCE SUMMARY', 'ATTENDANCE SUMMARY', 'MENUCLICK', 1),
('M10_8_3', 'SALES REGISTER', 'SALES REGISTER', 'MENUCLICK', 1)
GO

-- Report_ConfigQuery: one row per report of Menu_Settings. MANUAL is the report kind MAINFORM.MENUCLICK
-- switches on (None -> LOAD_REPORT runs QUERY; Manual -> MANUALQUERY; CLReport -> CrystalReport.vb, which
-- builds its own SQL). Stored SQL and dialog text are in the designer's form: every ' replaced by U+0986
-- (decode before running). Run-time inputs use the designer's placeholders: #fromdate#, #todate#,
-- #textname1# ... where # stands for a quote (GENERATE_REPORT.CheckManualQuery). QUERY of the two None
-- reports is exactly what GENERATE_REPORT.LOADDATA produces from their Report_ConfigReport rows.
-- DIALOGQUERY is built with NCHAR(14) (cell separator) and NCHAR(13)+NCHAR(10) (line separator).
-- SHOWDIALOG (only copied/exported by the code) is 1 where the dialog has a field to show.
-- M10_1_1 CUSTOMER LIST (None): list of customers
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_1_1',
 'CUSTOMER LIST',
 'Master_Account',
 '',
 N' SELECT CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY Master_Account0.Name)) AS SNO,REPLACE(CONVERT(NVARCHAR(256),Master_Account0.Name),আআ,আআ) AS CustomerName,REPLACE(CONVERT(NVARCHAR(256),Master_Account0.City),আআ,আআ) AS City,REPLACE(CONVERT(NVARCHAR(256),Master_Account0.Phone1),আআ,আআ) AS Phone,REPLACE(CONVERT(NVARCHAR(256),Master_Account0.Parent),আআ,আআ) AS GroupName FROM Master_Account Master_Account0 WHERE Master_Account0.AccountType=3 AND Master_Account0.IsGroup=0  ORDER BY Master_Account0.Name',
 'Master_Account0.AccountType=3 AND Master_Account0.IsGroup=0',
 0,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'None',
 N'',
 N'')
GO

-- M10_8_3 SALES REGISTER (None): sales bills of a period
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_8_3',
 'SALES REGISTER',
 'Sales_Header',
 'Master_Account',
 N' SELECT CONVERT(BIGINT,ROW_NUMBER() OVER(ORDER BY REPLACE(CONVERT(NVARCHAR(256),Sales_Header0.VNo),আআ,আআ))) AS SNO,REPLACE(CONVERT(NVARCHAR(256),Sales_Header0.VNo),আআ,আআ) AS BillNo, REPLACE (CONVERT(NVARCHAR(256),Sales_Header0.Date,3),আআ,আআ) AS BillDate,REPLACE(CONVERT(NVARCHAR(256),Master_Account20.Name),আআ,আআ) AS Party, REPLACE (CONVERT(NVARCHAR(256), Convert(Decimal (15,2), Sales_Header0.InvoiceValue) ),আআ,আআ) AS Amount, REPLACE (CONVERT(NVARCHAR(256), Convert(Decimal (15,2), Sales_Header0.CashReceipt) ),আআ,আআ) AS Cash FROM Sales_Header Sales_Header0  LEFT JOIN Master_Account Master_Account20 ON Sales_Header0.Account=Master_Account20.ID WHERE Sales_Header0.Date BETWEEN #fromdate# AND #todate#  UNION ALL  SELECT 0 AS  SNO,আTotalআ AS BillNo,আআ AS BillDate,আআ AS Party, REPLACE (CONVERT(NVARCHAR(256),(CONVERT(Decimal (15,2),SUM(Sales_Header0.InvoiceValue)))),আআ,আআ) AS Amount, REPLACE (CONVERT(NVARCHAR(256),(CONVERT(Decimal (15,2),SUM(Sales_Header0.CashReceipt)))),আআ,আআ) AS Cash FROM Sales_Header Sales_Header0  LEFT JOIN Master_Account Master_Account20 ON Sales_Header0.Account=Master_Account20.ID WHERE Sales_Header0.Date BETWEEN #fromdate# AND #todate#',
 'Sales_Header0.Date BETWEEN #fromdate# AND #todate#',
 1,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'From Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N'To Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'None',
 N'',
 N'')
GO

-- M10_1_2 CUSTOMER LEDGER (Manual): bills and settlements of one party
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_1_2',
 'CUSTOMER LEDGER',
 '',
 '',
 N'',
 N'',
 1,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'From Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N'To Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N'Select Name From Master_Account Where AccountType IN (3,4) And IsGroup=0 Order By Name'+NCHAR(14)+N'Party Name'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'Manual',
 'SELECT VNo AS BillNo,Convert(Nvarchar(20),Min(Date),103) AS BillDate,Mode,Sum(InvoiceValue) AS Amount,Sum(Paid) AS Paid,Sum(Balance) AS Balance FROM Balancevoucher WHERE Account=(SELECT ID FROM Master_Account WHERE Name=#textname1#) AND Date BETWEEN #fromdate# AND #todate# GROUP BY Mode,VNo ORDER BY Min(Date)',
 N'')
GO

-- M10_8_1 SALES BILL DETAIL (CLReport): bill lines of one bill type
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_8_1',
 'SALES BILL DETAIL',
 '',
 '',
 N'',
 N'',
 1,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'From Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N'To Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N'Select আSalesআ As Name Union All Select আSalesReturnআ Union All Select আPurchaseআ Union All Select আPurchaseReturnআ Union All Select আOpeningStockআ'+NCHAR(14)+N'Bill Type'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N'Bill No (blank = all bills)'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'CLReport',
 'SELECT H.VNo,Convert(Nvarchar(20),H.Date,103) AS BillDate,(SELECT Name FROM Master_Account WHERE ID=H.Account) AS Party,H.InvoiceValue FROM Sales_Header H WHERE H.Date BETWEEN #fromdate# AND #todate# ORDER BY H.Date',
 N'')
GO

-- M10_8_2 ATTENDANCE SUMMARY (CLReport): attendance of a salary month
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_8_2',
 'ATTENDANCE SUMMARY',
 '',
 '',
 N'',
 N'',
 1,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N'Select Distinct Monthnames From Staffpayroll'+NCHAR(14)+N'Salary ID (month, e.g. 12-2026)'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'CLReport',
 'SELECT * FROM Attendancesummary WHERE Salaryid=#textname1#',
 N'')
GO

-- M10_2_3_7 STAFF PAYROLL (CLReport): monthly salary attendance
INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_2_3_7',
 'STAFF PAYROLL',
 '',
 '',
 N'',
 N'',
 1,
 N'quick'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'Salary Month'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname4'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname5'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname6'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname7'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname8'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname9'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'CLReport',
 'SELECT (SELECT Name FROM Master_Account WHERE ID=M.Account) AS Staffname,M.Day,M.Present,M.Monthnames FROM Staffpayroll M ORDER BY M.Monthnames,M.Account,M.Day',
 N'')
GO

-- Columns of the two designer reports, as GENERATE_REPORT.TSSave writes them (RNo from 0).
INSERT INTO Report_ConfigReport (RNo, REPORTNAME, REPORTID, TableName, FieldName, MTable, RField, SField, MTable1, RField1, SField1, MTable2, RField2, SField2, MTable3, RField3, SField3, HeaderText, Aggregate, GroupBy, OrderBy, RemoveChar, Prefix, Suffix, Total, Hide, Wrap, Replacechar, ColumnType, NoOfDecimal, DateFormat, FooderText, Formula, FormulaType, FormulaExpression, Font, BackColor, ForeColor, Align, Width, RepairTotal, SpecialField) VALUES
(0, 'CUSTOMER LIST', 'M10_1_1', 'Master_Account', 'Name', '', '', '', '', '', '', '', '', '', '', '', '', 'CustomerName', '', '', '0', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 200, 0, ''),
(1, 'CUSTOMER LIST', 'M10_1_1', 'Master_Account', 'City', '', '', '', '', '', '', '', '', '', '', '', '', 'City', '', '', '', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 120, 0, ''),
(2, 'CUSTOMER LIST', 'M10_1_1', 'Master_Account', 'Phone1', '', '', '', '', '', '', '', '', '', '', '', '', 'Phone', '', '', '', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 120, 0, ''),
(3, 'CUSTOMER LIST', 'M10_1_1', 'Master_Account', 'Parent', '', '', '', '', '', '', '', '', '', '', '', '', 'GroupName', '', '', '', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 150, 0, ''),
(0, 'SALES REGISTER', 'M10_8_3', 'Sales_Header', 'VNo', '', '', '', '', '', '', '', '', '', '', '', '', 'BillNo', '', '', '', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', 'Total', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 100, 0, ''),
(1, 'SALES REGISTER', 'M10_8_3', 'Sales_Header', 'Date', '', '', '', '', '', '', '', '', '', '', '', '', 'BillDate', '', '', '', 0, '', '', 0, 0, 0, '?', 'DATE', '', '(3).dd/MM/yyyy', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(32).MiddleCenter', 100, 0, ''),
(2, 'SALES REGISTER', 'M10_8_3', 'Sales_Header', 'Account', 'Master_Account', 'ID', 'Name', '', '', '', '', '', '', '', '', '', 'Party', '', '', '', 0, '', '', 0, 0, 0, '?', 'TEXT', '', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(16).MiddleLeft', 200, 0, ''),
(3, 'SALES REGISTER', 'M10_8_3', 'Sales_Header', 'InvoiceValue', '', '', '', '', '', '', '', '', '', '', '', '', 'Amount', '', '', '', 0, '', '', 1, 0, 0, '?', 'NUMBER', '2', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(64).MiddleRight', 100, 0, ''),
(4, 'SALES REGISTER', 'M10_8_3', 'Sales_Header', 'CashReceipt', '', '', '', '', '', '', '', '', '', '', '', '', 'Cash', '', '', '', 0, '', '', 1, 0, 0, '?', 'NUMBER', '2', '', '', 0, '', '', 'Times New Roman,9,0', '-1', '-16777216', '(64).MiddleRight', 100, 0, '')
GO

-- Header lines of each report (company name and title on the first page).
INSERT INTO Report_ConfigPrint (ReportID, ReportName, POrder, PHeaderText, PFont, PAlign, PHeight, PForecolor, PBackcolor, PDisplay, PShowIn) VALUES
('M10_1_1', 'CUSTOMER LIST', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_1_1', 'CUSTOMER LIST', 2, 'CUSTOMER LIST', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_8_3', 'SALES REGISTER', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_8_3', 'SALES REGISTER', 2, 'SALES REGISTER', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_1_2', 'CUSTOMER LEDGER', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_1_2', 'CUSTOMER LEDGER', 2, 'CUSTOMER LEDGER', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_8_1', 'SALES BILL DETAIL', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_8_1', 'SALES BILL DETAIL', 2, 'SALES BILL DETAIL', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_8_2', 'ATTENDANCE SUMMARY', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_8_2', 'ATTENDANCE SUMMARY', 2, 'ATTENDANCE SUMMARY', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_2_3_7', 'STAFF PAYROLL', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'First'),
('M10_2_3_7', 'STAFF PAYROLL', 2, 'STAFF PAYROLL', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First')
GO

-- Column layouts. MASTER_BILLCLEAR (CASH, BANK, DEBITNOTE_BILLS, CREDITNOTE_BILLS; Width is used as
-- FillWeight there), GENERATE_REPORT (PRINTGRID), PRODUCT_INFO/PRODUCT_INFO_II (MASTER_PRODUCT_UNIT),
-- master_bulk_product (BULK PRODUCT), MASTER_BULK_UNIT_RATE and MASTER_PRICELIST (BULK_PRODUCT_UNIT).
-- Those forms hide every column first and show only the ones listed here. Field = the column Name in
-- the form's designer, LabelName = its header text.
INSERT INTO GridAdjustment (GridName, Field, Width, LabelName, Visiblity, Display_At) VALUES
('CASH', 'MODE', 60, 'Mode', 1, 0),
('CASH', 'VNO', 90, 'VNo', 1, 1),
('CASH', 'AMOUNT', 80, 'Amount', 1, 2),
('CASH', 'PAID', 80, 'Paid', 1, 3),
('CASH', 'Receipt', 80, 'Receipt', 1, 4),
('CASH', 'Discount', 60, 'Discount', 1, 5),
('CASH', 'Netamount', 80, 'Netamount', 1, 6),
('CASH', 'BALANCE', 80, 'Balance', 1, 7),
('CASH', 'COMMENT1', 120, 'Comments1', 1, 8),
('CASH', 'COMMENT2', 120, 'Comments2', 1, 9),
('BANK', 'MODE', 60, 'Mode', 1, 0),
('BANK', 'VNO', 90, 'VNo', 1, 1),
('BANK', 'AMOUNT', 80, 'Amount', 1, 2),
('BANK', 'PAID', 80, 'Paid', 1, 3),
('BANK', 'Receipt', 80, 'Receipt', 1, 4),
('BANK', 'Discount', 60, 'Discount', 1, 5),
('BANK', 'Netamount', 80, 'Netamount', 1, 6),
('BANK', 'BALANCE', 80, 'Balance', 1, 7),
('BANK', 'COMMENT1', 120, 'Comments1', 1, 8),
('BANK', 'COMMENT2', 120, 'Comments2', 1, 9),
('DEBITNOTE_BILLS', 'MODE', 60, 'Mode', 1, 0),
('DEBITNOTE_BILLS', 'VNO', 90, 'VNo', 1, 1),
('DEBITNOTE_BILLS', 'AMOUNT', 80, 'Amount', 1, 2),
('DEBITNOTE_BILLS', 'PAID', 80, 'Paid', 1, 3),
('DEBITNOTE_BILLS', 'Receipt', 80, 'Receipt', 1, 4),
('DEBITNOTE_BILLS', 'Discount', 60, 'Discount', 1, 5),
('DEBITNOTE_BILLS', 'Netamount', 80, 'Netamount', 1, 6),
('DEBITNOTE_BILLS', 'BALANCE', 80, 'Balance', 1, 7),
('DEBITNOTE_BILLS', 'COMMENT1', 120, 'Comments1', 1, 8),
('DEBITNOTE_BILLS', 'COMMENT2', 120, 'Comments2', 1, 9),
('CREDITNOTE_BILLS', 'MODE', 60, 'Mode', 1, 0),
('CREDITNOTE_BILLS', 'VNO', 90, 'VNo', 1, 1),
('CREDITNOTE_BILLS', 'AMOUNT', 80, 'Amount', 1, 2),
('CREDITNOTE_BILLS', 'PAID', 80, 'Paid', 1, 3),
('CREDITNOTE_BILLS', 'Receipt', 80, 'Receipt', 1, 4),
('CREDITNOTE_BILLS', 'Discount', 60, 'Discount', 1, 5),
('CREDITNOTE_BILLS', 'Netamount', 80, 'Netamount', 1, 6),
('CREDITNOTE_BILLS', 'BALANCE', 80, 'Balance', 1, 7),
('CREDITNOTE_BILLS', 'COMMENT1', 120, 'Comments1', 1, 8),
('CREDITNOTE_BILLS', 'COMMENT2', 120, 'Comments2', 1, 9),
('PRINTGRID', 'POrder', 45, 'Order', 1, 0),
('PRINTGRID', 'PHeaderText', 420, 'HeaderText', 1, 1),
('PRINTGRID', 'PFont', 100, 'Font', 1, 2),
('PRINTGRID', 'PFORECOLOR', 40, 'Fore color', 1, 3),
('PRINTGRID', 'PBACKCOLOR', 40, 'Back color', 1, 4),
('PRINTGRID', 'PAlign', 60, 'Align', 1, 5),
('PRINTGRID', 'PHeight', 50, 'Height', 1, 6),
('PRINTGRID', 'PShowIn', 60, 'Show In', 1, 7),
('PRINTGRID', 'PDisplay', 40, 'Dis play', 1, 8),
('MASTER_PRODUCT_UNIT', 'UNITTYPE', 50, 'TYPE', 1, 0),
('MASTER_PRODUCT_UNIT', 'UNIT', 70, 'UNIT', 1, 1),
('MASTER_PRODUCT_UNIT', 'QTY', 50, 'QTY', 1, 2),
('MASTER_PRODUCT_UNIT', 'PURCHASERATE', 60, 'PRATE', 1, 3),
('MASTER_PRODUCT_UNIT', 'MARGINRATE', 50, 'MAR%', 1, 4),
('MASTER_PRODUCT_UNIT', 'MARGINAMOUNT', 60, 'MAR(RS)', 1, 5),
('MASTER_PRODUCT_UNIT', 'DISCOUNTRATE', 50, 'DISC%', 1, 6),
('MASTER_PRODUCT_UNIT', 'DISCOUNTAMOUNT', 60, 'DISC(RS)', 1, 7),
('MASTER_PRODUCT_UNIT', 'SALESRATE', 60, 'SRATE', 1, 8),
('MASTER_PRODUCT_UNIT', 'SALESRATE1', 60, 'SRATE1', 1, 9),
('MASTER_PRODUCT_UNIT', 'SALESRATE2', 60, 'SRATE2', 1, 10),
('MASTER_PRODUCT_UNIT', 'SALESRATE3', 60, 'SRATE3', 1, 11),
('MASTER_PRODUCT_UNIT', 'MRPRATE', 60, 'MRP', 1, 12),
('MASTER_PRODUCT_UNIT', 'FREEPRODUCT', 100, 'FPRODUCT', 1, 13),
('MASTER_PRODUCT_UNIT', 'FREEPRODUCTQTY', 70, 'FPRODUCTQTY', 1, 14),
('MASTER_PRODUCT_UNIT', 'COMMENTS', 120, 'COMMENTS', 1, 15),
('BULK PRODUCT', 'ID', 40, 'ID', 1, 0),
('BULK PRODUCT', 'ProductName', 180, 'Name', 1, 1),
('BULK PRODUCT', 'Description', 150, 'Description', 1, 2),
('BULK PRODUCT', 'DefaultUnit', 80, 'DefaultUnit', 1, 3),
('BULK PRODUCT', 'BatchPrefix', 70, 'BatchPrefix', 1, 4),
('BULK PRODUCT', 'ShortName', 70, 'ShortName', 1, 5),
('BULK PRODUCT', 'DefaultQty', 70, 'DefaultQty', 1, 6),
('BULK PRODUCT', 'BenefitName', 100, 'Benefit', 1, 7),
('BULK PRODUCT', 'Location', 90, 'Location', 1, 8),
('BULK PRODUCT', 'Tax', 80, 'Tax', 1, 9),
('BULK PRODUCT', 'Package', 60, 'Pack', 1, 10),
('BULK PRODUCT', 'FQty', 50, 'FQty', 1, 11),
('BULK PRODUCT', 'Batch', 50, 'Batch', 1, 12),
('BULK PRODUCT', 'AutoBatch', 60, 'AutoBatch', 1, 13),
('BULK_PRODUCT_UNIT', 'ID', 40, 'ID', 1, 0),
('BULK_PRODUCT_UNIT', 'ProductName', 180, 'Name', 1, 1),
('BULK_PRODUCT_UNIT', 'ShortName', 70, 'ShortName', 1, 2),
('BULK_PRODUCT_UNIT', 'Description', 150, 'Description', 1, 3),
('BULK_PRODUCT_UNIT', 'Unit', 60, 'Unit', 1, 4),
('BULK_PRODUCT_UNIT', 'Type', 60, 'Type', 1, 5),
('BULK_PRODUCT_UNIT', 'Qty', 50, 'Qty', 1, 6),
('BULK_PRODUCT_UNIT', 'PurchaseRate', 70, 'PRate', 1, 7),
('BULK_PRODUCT_UNIT', 'MarginRate', 70, 'MarginRate', 1, 8),
('BULK_PRODUCT_UNIT', 'MarginAmount', 80, 'MarginAmount', 1, 9),
('BULK_PRODUCT_UNIT', 'DiscountRate', 70, 'DiscountRate', 1, 10),
('BULK_PRODUCT_UNIT', 'DiscountAmount', 80, 'DiscountAmount', 1, 11),
('BULK_PRODUCT_UNIT', 'Salesrate', 70, 'Salesrate', 1, 12),
('BULK_PRODUCT_UNIT', 'Salesrate1', 70, 'Salesrate1', 1, 13),
('BULK_PRODUCT_UNIT', 'Salesrate2', 70, 'Salesrate2', 1, 14),
('BULK_PRODUCT_UNIT', 'Salesrate3', 70, 'Salesrate3', 1, 15),
('BULK_PRODUCT_UNIT', 'MRPRate', 70, 'MRPRate', 1, 16),
('BULK_PRODUCT_UNIT', 'Comments', 120, 'Comments', 1, 17)
GO
