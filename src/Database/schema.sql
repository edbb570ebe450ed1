-- schema.sql: the tables and views that the program's SQL (src/*.vb) reads or writes.
-- T-SQL for SQL Server. Run it on an empty database, then seed.sql.
-- Names are spelled the way the code spells them most often; SQL Server is case-insensitive.
-- Numbers the code writes as quoted strings ('5', '') rely on SQL Server's implicit conversion,
-- so columns that receive free text or '' from the forms are nvarchar (or int/money, which take '').
-- The code's own ids are written as quoted text, e.g. ID='5'; they are int here.

-- ===================================================================================
-- Company, users, options
-- ===================================================================================

-- Login.vb, Logon.vb, CrystalReport.vb (payroll report reads ID 1)
CREATE TABLE Master_Company (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100),
    Startdate datetime,
    Enddate datetime,
    Address1 nvarchar(100),
    Address2 nvarchar(200)
)
GO

-- Login.vb, Logon.vb, AGSFORM.vb, MAINFORM.MainMenu.vb, MASTER_BILLCLEAR.Entry.vb, MASTER_TRANS_ANALYSIS.vb
CREATE TABLE Master_User (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(50),
    Password nvarchar(50),          -- plain text; compared with spaces removed, and upper-cased by MASTER_BILLCLEAR
    UserType nvarchar(50)           -- ADMIN / MANAGER / RETAILCASHIER
)
GO

-- Options store behind MAINFORM.GENERAL_OPTIONS_1..4 (Hashtables filled by MAINFORM's load code).
-- No SQL in src reads it yet: defined at the lead's request. OptionGroup n = GENERAL_OPTIONS_n.
CREATE TABLE General_Options (
    ID int IDENTITY(1,1) PRIMARY KEY,
    OptionGroup int,
    OptionName nvarchar(100),
    OptionValue nvarchar(200)
)
GO

-- PRODUCT_INFO.Editing.vb (Description='ProductDetails' And Value1='Batch')
CREATE TABLE General_Settings (
    Description nvarchar(100),
    Value1 nvarchar(200)
)
GO

-- ===================================================================================
-- Accounts
-- ===================================================================================

-- MAINFORM.MainMenu.vb, ACCOUNT_INFO.LoadAndSave.vb, ACCOUNT_INFO.SupplierView.vb, ACCOUNT_INFO.Editing.vb, ACCOUNT_INFO_DETAILED.SaveAndModes.vb, ACCOUNT_INFO_DETAILED.SupplierView.vb, MASTER_ACCOUNT_II.vb,
-- MASTER_BILLCLEAR.Summary.vb, MASTER_BILLCLEAR.Entry.vb, MASTER_BILLCLEAR.Grid.vb, MASTER_DAYBOOK_ENTRY.vb, MASTER_TRANS_ANALYSIS.vb, MASTER_OP_STOCK.vb,
-- PRODUCT_INFO.LoadAndChecks.vb, PRODUCT_INFO.SupplierView.vb, PRODUCT_INFO.Editing.vb, PRODUCT_INFO_II.LoadAndChecks.vb, master_bulk_product.vb, CrystalReport.vb
-- Holds group rows (IsGroup=1, Name = group name, Root = party type) and accounts (IsGroup=0,
-- Parent = group name). AccountType: 1 cash, 3 customer, 4 supplier, 5 bank, 6 staff,
-- 9 income/expenses, 12 liabilities, 14 points customer, 17 assets, 50 tax; 100-1000 are voucher
-- types (101.. sales, 201.. purchase, 301.. inventory, 405/406 receipt/payment voucher, ...).
-- Text columns that ACCOUNT_INFO / ACCOUNT_INFO_DETAILED read back without a DBNull check
-- default to '' so rows inserted by the other editor (or by hand) still load.
CREATE TABLE Master_Account (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100) DEFAULT '',
    Root nvarchar(50) DEFAULT '',
    Parent nvarchar(100) DEFAULT '',
    Child nvarchar(100) DEFAULT '',
    IsGroup int DEFAULT 0,
    AccountType int,
    PartyType nvarchar(50) DEFAULT '',
    UserType nvarchar(50),
    ShortName nvarchar(50) DEFAULT '',
    FullName nvarchar(200) DEFAULT '',
    Description nvarchar(200) DEFAULT '',
    Street nvarchar(100) DEFAULT '',
    Address1 nvarchar(100) DEFAULT '',
    Address2 nvarchar(200) DEFAULT '',
    City nvarchar(50) DEFAULT '',
    District nvarchar(50) DEFAULT '',
    State nvarchar(50) DEFAULT '',
    Country nvarchar(50) DEFAULT '',
    PIN nvarchar(20) DEFAULT '',
    DrugLicenceNO nvarchar(50) DEFAULT '',
    RegisterNo nvarchar(50) DEFAULT '',
    TIN nvarchar(50) DEFAULT '',
    CST nvarchar(50) DEFAULT '',
    Prefix nvarchar(20) DEFAULT '',
    MaritalStatus nvarchar(20) DEFAULT '',
    Phone1 nvarchar(30) DEFAULT '',
    Phone2 nvarchar(30) DEFAULT '',
    Mobile1 nvarchar(30) DEFAULT '',
    Mobile2 nvarchar(30) DEFAULT '',
    EmailID1 nvarchar(100) DEFAULT '',
    EmailID2 nvarchar(100) DEFAULT '',
    Website nvarchar(100) DEFAULT '',
    DateofBirth datetime,
    DateOfJoin nvarchar(50) DEFAULT '',
    Dateofreleave nvarchar(50) DEFAULT '',
    PriceList nvarchar(20) DEFAULT 'STANDARD',   -- STANDARD / PRICE1 / PRICE2 / PRICE3
    PointsID nvarchar(50) DEFAULT '',
    EmployeeID nvarchar(50) DEFAULT '',
    Discount decimal(18,4) DEFAULT 0,
    BasicSalary money DEFAULT 0,                 -- ACCOUNT_INFO_DETAILED writes the raw text box
    DebitLimit nvarchar(50) DEFAULT '',          -- written as raw text, often ''
    CreditLimit nvarchar(50) DEFAULT '',
    Duedays int DEFAULT 0,
    OPENINGPOINTS nvarchar(50),                  -- ACCOUNT_INFO writes the ShortName text
    OpeningBalanceDebit decimal(18,4) DEFAULT 0,
    POINTSVALUE decimal(18,4) DEFAULT 0,
    Debit decimal(18,4) DEFAULT 0,
    Credit decimal(18,4) DEFAULT 0,
    Balance decimal(18,4) DEFAULT 0,
    SalesDebit decimal(18,4),
    SalesCredit decimal(18,4),
    SalesReturnDebit decimal(18,4),
    SalesReturnCredit decimal(18,4),
    PurchaseDebit decimal(18,4),
    PurchaseCredit decimal(18,4),
    PurchaseReturnDebit decimal(18,4),
    PurchaseReturnCredit decimal(18,4),
    Image image,
    ImageName nvarchar(200) DEFAULT '',
    ResumeIMG image,
    ResumeName nvarchar(200) DEFAULT '',
    Proof1IMG image,
    Proof1Name nvarchar(200) DEFAULT '',
    Proof2IMG image,
    Proof2Name nvarchar(200) DEFAULT '',
    FatherName nvarchar(100) DEFAULT '',
    MotherName nvarchar(100) DEFAULT '',
    Gender nvarchar(20) DEFAULT '',
    Caste nvarchar(50) DEFAULT '',
    Religion nvarchar(50) DEFAULT '',
    Business nvarchar(100) DEFAULT '',
    AnnualIncome nvarchar(50) DEFAULT '',
    Physical1 nvarchar(100) DEFAULT '',
    Physical2 nvarchar(100) DEFAULT '',
    SpouceName nvarchar(100) DEFAULT '',
    Childrens nvarchar(100) DEFAULT '',
    BankName nvarchar(100) DEFAULT '',
    BankAccountName nvarchar(100) DEFAULT '',
    BankAccountNo nvarchar(50) DEFAULT '',
    BankAccountType nvarchar(50) DEFAULT '',
    BankBranchName nvarchar(100) DEFAULT '',
    BankNominalName nvarchar(100) DEFAULT '',
    BankPlace nvarchar(100) DEFAULT '',
    BankCFSCode nvarchar(50) DEFAULT '',
    BankDateofOpen nvarchar(50) DEFAULT '',
    BankATMNo nvarchar(50) DEFAULT '',
    BankNetbank nvarchar(50) DEFAULT '',
    BankWebsite nvarchar(100) DEFAULT '',
    BankRemarks nvarchar(200) DEFAULT '',
    BookAmount nvarchar(50) DEFAULT '',
    Reference nvarchar(100) DEFAULT '',
    JoinFees nvarchar(50) DEFAULT '',
    AdmissionNo nvarchar(50) DEFAULT '',
    Profession nvarchar(100) DEFAULT ''
)
GO

-- ACCOUNT_INFO.LoadAndSave.vb, ACCOUNT_INFO_DETAILED.SaveAndModes.vb: only "Select Count(*) From Nigol_Sys Where
-- Upper(UserName) In(...)" (an account may not be named like a login). Read-only, so a view of the
-- login names.
CREATE VIEW Nigol_Sys AS
SELECT Name AS UserName FROM Master_User
GO

-- ===================================================================================
-- Products, units, price lists, batches
-- ===================================================================================

-- PRODUCT_INFO.Editing.vb, PRODUCT_INFO.Units.vb, PRODUCT_INFO_II.Units.vb, MASTER_BULK_UNIT_RATE.vb, MASTER_PRICELIST.vb,
-- master_bulk_product.vb, CrystalReport.vb
CREATE TABLE Master_Unit (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(50),
    Qty decimal(18,4) DEFAULT 1
)
GO

-- PRODUCT_INFO.LoadAndChecks.vb, PRODUCT_INFO.SupplierView.vb, PRODUCT_INFO_II.LoadAndChecks.vb, master_bulk_product.vb
CREATE TABLE Master_Benefit (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100)
)
GO

-- PRODUCT_INFO.LoadAndChecks.vb, PRODUCT_INFO.SupplierView.vb, PRODUCT_INFO_II.LoadAndChecks.vb, master_bulk_product.vb
CREATE TABLE Master_Location (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100)
)
GO

-- MASTER_OP_STOCK.vb
CREATE TABLE Master_Size (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(100)
)
GO

-- PRODUCT_INFO.LoadAndChecks.vb, PRODUCT_INFO.SaveAndModes.vb, PRODUCT_INFO.SupplierView.vb, PRODUCT_INFO.Editing.vb, PRODUCT_INFO_II.LoadAndChecks.vb, PRODUCT_INFO_II.SaveAndModes.vb, PRODUCT_INFO_II.Units.vb, master_bulk_product.vb,
-- MASTER_BULK_UNIT_RATE.vb, MASTER_PRICELIST.vb, MASTER_OP_STOCK.vb, MASTER_PRODUCT_ANALYSIS.vb,
-- CrystalReport.vb
-- Group rows: IsGroup=1, Name = group name; products: IsGroup=0, Root='PRODUCT', Parent = group.
-- Flags are written as CheckState text ('0','1','2') or 'True'/'False', so they are bit.
CREATE TABLE Master_Product (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Name nvarchar(200),
    Root nvarchar(50),
    Parent nvarchar(200) DEFAULT '',
    Child nvarchar(200),
    IsGroup int DEFAULT 0,
    Supplier int,                    -- Master_Account.ID (AccountType 4)
    Tax int,                         -- Master_Account.ID (AccountType 50)
    BenefitName int,                 -- Master_Benefit.ID
    Location int,                    -- Master_Location.ID
    DefaultUnit int,                 -- Master_Pricelist.ID
    DefaultQty decimal(18,4),
    Shortname nvarchar(50),
    BarCode nvarchar(50),
    BatchPrefix nvarchar(10),
    Batch bit DEFAULT 0,
    ExpiryDate bit DEFAULT 0,
    InclRate bit DEFAULT 0,
    Weightscale bit DEFAULT 0,
    Points bit DEFAULT 0,
    Status bit DEFAULT 0,            -- stop sales
    AutoBatch bit,
    Package nvarchar(50) DEFAULT '',
    Description nvarchar(200),       -- Tamil name
    MinQty decimal(18,4),
    MaxQty decimal(18,4),
    Image image,
    OpeningStock decimal(18,4),
    Purchase decimal(18,4),
    PurchaseReturn decimal(18,4),
    Sales decimal(18,4),
    SalesReturn decimal(18,4),
    PurchaseRate decimal(18,4),
    SalesRate decimal(18,4),
    MRP decimal(18,4),
    DiscountRate decimal(18,4),
    FQty decimal(18,4)
)
GO

-- PRODUCT_INFO.LoadAndChecks.vb, PRODUCT_INFO.SaveAndModes.vb, PRODUCT_INFO.SupplierView.vb, PRODUCT_INFO.Units.vb, PRODUCT_INFO_II.LoadAndChecks.vb, PRODUCT_INFO_II.SaveAndModes.vb, PRODUCT_INFO_II.Units.vb, PRODUCT_INFO_II.PriceGrid.vb, MASTER_BULK_UNIT_RATE.vb,
-- MASTER_PRICELIST.vb, master_bulk_product.vb, MASTER_OP_STOCK.vb, CrystalReport.vb
-- One row per product and unit ("BASE", "UNIT1", ...). ProductName holds Master_Product.ID.
CREATE TABLE Master_Pricelist (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Type nvarchar(20),
    ProductName int,
    Unit int,                        -- Master_Unit.ID
    Qty decimal(18,4),
    PurchaseRate decimal(18,4),
    MarginRate decimal(18,4),
    MarginAmount decimal(18,4),
    DiscountRate decimal(18,4),
    DiscountAmount decimal(18,4),
    Salesrate decimal(18,4),
    Salesrate1 decimal(18,4),
    Salesrate2 decimal(18,4),
    Salesrate3 decimal(18,4),
    MRPRate decimal(18,4),
    FreeProduct int,                 -- Master_Product.ID or NULL
    FreeProductQty decimal(18,4),
    Comments nvarchar(200)
)
GO

-- frmDiscountsettings.vb, MASTER_OP_STOCK.vb, CrystalReport.vb
-- BatchNo is the scanned batch barcode; body tables' BatchNo holds this table's ID.
CREATE TABLE Master_BatchList (
    ID int IDENTITY(1,1) PRIMARY KEY,
    BatchNo nvarchar(50),
    Product int,
    BDescription nvarchar(200) DEFAULT '',
    Package nvarchar(50) DEFAULT '',
    Size int,                        -- Master_Size.ID
    PurchaseRate decimal(18,4),      -- divisor in the margin formula of frmDiscountsettings
    SalesRate decimal(18,4),
    Discount decimal(18,4) DEFAULT 0,
    Quantity decimal(18,4) DEFAULT 0,
    Openingstock decimal(18,4) DEFAULT 0,
    Comment3 nvarchar(50) DEFAULT '0'  -- '0'/'1' flag set by "Update Stock Value"
)
GO

-- frmDiscountsettings.vb (margin bands 10-19.9999 ... 150-159.9999)
CREATE TABLE Discount_Body (
    ID int IDENTITY(1,1) PRIMARY KEY,
    DiscountFrom decimal(18,4),
    DiscountTo decimal(18,4),
    DiscountRate decimal(18,4) DEFAULT 0
)
GO

-- ===================================================================================
-- Vouchers. CrystalReport.vb reads [<prefix>_Header] and [<prefix>_BODY] for any prefix typed in
-- the report dialog (Sales, SalesReturn, Purchase, PurchaseReturn, OpeningStock), so all five
-- header tables carry the columns that report reads, and so do the five body tables.
-- The report names the rate/tax columns of the body without a table alias, so they must not
-- exist in the header tables, and RefDate must not exist in the body tables.
-- ===================================================================================

-- CrystalReport.vb, frmDiscountsettings.vb, MASTER_TRANS_ANALYSIS.vb, MASTER_SUB_TRANS_ANALYSIS.vb
-- (the SQL built by MASTER_TRANS_ANALYSIS); views Balancevoucher, Product_Analysis
CREATE TABLE Sales_Header (
    ID int IDENTITY(1,1) PRIMARY KEY,
    VNo nvarchar(50),
    Date datetime,
    Account int,                     -- Master_Account.ID (AccountType 1 = cash sale)
    Quantity decimal(18,4),
    Discount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4),
    InvoiceValue decimal(18,4),
    CashReceipt decimal(18,4) DEFAULT 0,
    CashRefund decimal(18,4) DEFAULT 0,
    RefVNo nvarchar(50) DEFAULT '',
    RefDate nvarchar(50) DEFAULT '',  -- text: CrystalReport concatenates it
    Message nvarchar(250) DEFAULT '',
    Username int,                    -- Master_User.ID
    Remarks4 nvarchar(50) DEFAULT '0' -- '0'/'1' flag set by frmDiscountsettings "Update Sales Value"
)
GO

-- MASTER_TRANS_ANALYSIS.vb, CrystalReport.vb (generic prefix); view Balancevoucher
CREATE TABLE SalesReturn_Header (
    VNo nvarchar(50),
    Date datetime,
    Account int,
    Quantity decimal(18,4),
    Discount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4),
    InvoiceValue decimal(18,4),
    CashReceipt decimal(18,4) DEFAULT 0,
    CashRefund decimal(18,4) DEFAULT 0,
    RefVNo nvarchar(50) DEFAULT '',
    RefDate nvarchar(50) DEFAULT '',
    Message nvarchar(250) DEFAULT '',
    Username int
)
GO

-- MASTER_BILLCLEAR.Summary.vb (refdate, refvno, ESTIMATEVALUE of "PI-" bills), MASTER_TRANS_ANALYSIS.vb,
-- CrystalReport.vb (generic prefix); views Balancevoucher, Product_Analysis
CREATE TABLE Purchase_Header (
    VNo nvarchar(50),
    Date datetime,
    Account int,
    Quantity decimal(18,4),
    Discount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4),
    InvoiceValue decimal(18,4),
    CashReceipt decimal(18,4) DEFAULT 0,
    CashRefund decimal(18,4) DEFAULT 0,
    ESTIMATEVALUE decimal(18,4) DEFAULT 0,
    RefVNo nvarchar(50) DEFAULT '',
    RefDate nvarchar(50) DEFAULT '',
    Message nvarchar(250) DEFAULT '',
    Username int
)
GO

-- MASTER_TRANS_ANALYSIS.vb, CrystalReport.vb (generic prefix); view Balancevoucher
CREATE TABLE PurchaseReturn_Header (
    VNo nvarchar(50),
    Date datetime,
    Account int,
    Quantity decimal(18,4),
    Discount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4),
    InvoiceValue decimal(18,4),
    CashReceipt decimal(18,4) DEFAULT 0,
    CashRefund decimal(18,4) DEFAULT 0,
    RefVNo nvarchar(50) DEFAULT '',
    RefDate nvarchar(50) DEFAULT '',
    Message nvarchar(250) DEFAULT '',
    Username int
)
GO

-- MASTER_OP_STOCK.vb (every column of its INSERT), CrystalReport.vb (generic prefix);
-- view Product_Analysis
CREATE TABLE OPENINGSTOCK_Header (
    VNo nvarchar(100),
    Account int,
    Contra int,
    Pricelist nvarchar(20),
    Date datetime,
    BillTime nvarchar(20),
    Quantity decimal(18,4),
    FreeProductQty decimal(18,4),
    TotalItems decimal(18,4),
    Tax decimal(18,4),
    Discount decimal(18,4),
    Discount1 decimal(18,4),
    NetAmount decimal(18,4),
    Systemname nvarchar(50),
    Username int,
    Status int,
    CashAccount int,
    CashReceipt decimal(18,4),
    RoundedPaise decimal(18,4),
    InvoiceValue decimal(18,4),
    TowardsVNo nvarchar(50),
    DiscountID int,
    Gross decimal(18,4),
    Netcharges decimal(18,4),
    Company int,
    ESTIMATEVALUE decimal(18,4),
    RefVNo nvarchar(50),
    Salesman int,
    Message nvarchar(250),
    Remarks6 nvarchar(250),
    RefDate nvarchar(50),
    Remarks5 nvarchar(250)
)
GO

-- PRODUCT_INFO.Editing.vb (stock repair: UnitQty, FreeProductQty), CrystalReport.vb ([Sales_BODY]);
-- views Product_Analysis, StockLedger
CREATE TABLE Sales_Body (
    VNo nvarchar(50),
    Product int,                     -- Master_Product.ID
    BatchNo int,                     -- Master_BatchList.ID
    Unit int,                        -- Master_Pricelist.ID
    Quantity decimal(18,4),
    UnitQty decimal(18,4),           -- quantity in base units
    FreeProductQty decimal(18,4) DEFAULT 0,
    SalesRate decimal(18,4),
    PurchaseRate decimal(18,4),
    MRPRate decimal(18,4),
    DiscountRate decimal(18,4) DEFAULT 0,
    DiscountAmount decimal(18,4) DEFAULT 0,
    Tax int,                         -- Master_Account.ID (AccountType 50)
    TaxAmount decimal(18,4) DEFAULT 0,
    Deductionrate1 decimal(18,4) DEFAULT 0,
    Deductionamount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4)
)
GO

-- PRODUCT_INFO.Editing.vb, CrystalReport.vb (generic prefix); views Product_Analysis, StockLedger
CREATE TABLE SalesReturn_Body (
    VNo nvarchar(50),
    Product int,
    BatchNo int,
    Unit int,
    Quantity decimal(18,4),
    UnitQty decimal(18,4),
    FreeProductQty decimal(18,4) DEFAULT 0,
    SalesRate decimal(18,4),
    PurchaseRate decimal(18,4),
    MRPRate decimal(18,4),
    DiscountRate decimal(18,4) DEFAULT 0,
    DiscountAmount decimal(18,4) DEFAULT 0,
    Tax int,
    TaxAmount decimal(18,4) DEFAULT 0,
    Deductionrate1 decimal(18,4) DEFAULT 0,
    Deductionamount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4)
)
GO

-- PRODUCT_INFO.Editing.vb, CrystalReport.vb (generic prefix); views Product_Analysis, StockLedger
CREATE TABLE Purchase_Body (
    VNo nvarchar(50),
    Product int,
    BatchNo int,
    Unit int,
    Quantity decimal(18,4),
    UnitQty decimal(18,4),
    FreeProductQty decimal(18,4) DEFAULT 0,
    SalesRate decimal(18,4),
    PurchaseRate decimal(18,4),
    MRPRate decimal(18,4),
    DiscountRate decimal(18,4) DEFAULT 0,
    DiscountAmount decimal(18,4) DEFAULT 0,
    Tax int,
    TaxAmount decimal(18,4) DEFAULT 0,
    Deductionrate1 decimal(18,4) DEFAULT 0,
    Deductionamount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4)
)
GO

-- PRODUCT_INFO.Editing.vb, CrystalReport.vb (generic prefix); views Product_Analysis, StockLedger
CREATE TABLE PurchaseReturn_Body (
    VNo nvarchar(50),
    Product int,
    BatchNo int,
    Unit int,
    Quantity decimal(18,4),
    UnitQty decimal(18,4),
    FreeProductQty decimal(18,4) DEFAULT 0,
    SalesRate decimal(18,4),
    PurchaseRate decimal(18,4),
    MRPRate decimal(18,4),
    DiscountRate decimal(18,4) DEFAULT 0,
    DiscountAmount decimal(18,4) DEFAULT 0,
    Tax int,
    TaxAmount decimal(18,4) DEFAULT 0,
    Deductionrate1 decimal(18,4) DEFAULT 0,
    Deductionamount1 decimal(18,4) DEFAULT 0,
    NetAmount decimal(18,4)
)
GO

-- MASTER_OP_STOCK.vb (every column of its INSERT; ID read back), PRODUCT_INFO.Editing.vb,
-- CrystalReport.vb (generic prefix); views Product_Analysis, StockLedger.
-- MASTER_OP_STOCK writes NetAmount into Inclrate and PurchaseRate into Remarks2 and SPInclrate,
-- and '' into Weightscale; the types follow what it writes.
CREATE TABLE OPENINGSTOCK_Body (
    ID int IDENTITY(1,1) PRIMARY KEY,
    VNo nvarchar(100),
    Product int,
    Package nvarchar(50),
    BatchNo int,
    SalesRate decimal(18,4),
    MRPRate decimal(18,4),
    Purchaserate decimal(18,4),
    UnitPurchaserate decimal(18,4),
    Gross decimal(18,4),
    Quantity decimal(18,4),
    Pricelist nvarchar(20),
    UnitQty decimal(18,4),
    Unit int,
    FreeProduct int,
    FreeProductQty decimal(18,4) DEFAULT 0,
    DiscountRate decimal(18,4),
    DiscountAmount decimal(18,4),
    Tax int,
    TaxAmount decimal(18,4),
    NetAmount decimal(18,4),
    OrderNo nvarchar(50),
    MaterialNo nvarchar(50),
    DeliveryNo nvarchar(50),
    Variance decimal(18,4),
    Weightscale nvarchar(10),
    Weight decimal(18,4),
    Inclrate decimal(18,4),
    Company int,
    Username int,
    Systemname nvarchar(50),
    Remarks2 nvarchar(250),
    othercostrate1 decimal(18,4),
    othercostrate2 decimal(18,4),
    othercostamount1 decimal(18,4),
    othercostamount2 decimal(18,4),
    deductionrate1 decimal(18,4),
    deductionamount1 decimal(18,4),
    SPInclrate decimal(18,4)
)
GO

-- MASTER_BILLCLEAR.Entry.vb (count of uncleared damage returns per party), frmDAMAGECLEAR.vb (list, clear)
CREATE TABLE Damaged_Header (
    VNo nvarchar(50),
    Account int,
    TowardsVNo nvarchar(50),         -- 'Cleared' once settled
    Date datetime,
    NetAmount decimal(18,4)
)
GO

-- MASTER_BILLCLEAR.Entry.vb (save/delete/search of a bill-clearing voucher)
CREATE TABLE Cash_Header (
    VNo nvarchar(50),
    Date datetime,
    Type nvarchar(50),               -- CASH / BANK / DEBITNOTE_BILLS / CREDITNOTE_BILLS / ...
    Account int,                     -- party
    Contra int,                      -- cash / bank / note account
    AccountType int,
    NetAmount decimal(18,4),
    Remarks nvarchar(250),
    Username int,
    Company int
)
GO

-- MASTER_BILLCLEAR.Entry.vb, MASTER_BILLCLEAR.Grid.vb, MASTER_TRANS_ANALYSIS.vb, MASTER_SUB_TRANS_ANALYSIS.vb; view Balancevoucher
-- Bill clearing writes one row per bill: Comment3 = the bill's Mode; DEBIT rows have
-- Account = party, Contra = cash/bank; CREDIT rows the other way round.
CREATE TABLE Cash_Body (
    ID int IDENTITY(1,1) PRIMARY KEY,
    VNo nvarchar(50),
    Date datetime,
    Type nvarchar(50),               -- CASH, BANK, DEBITNOTE_BILLS, CREDITNOTE_BILLS, CASHRECEIPT, CASHPAYMENT,
                                     -- BANKRECEIPT, BANKPAYMENT, CREDITBALANCE, DEBITBALANCE, JOURNALENTRY
    TowardsVNo nvarchar(50),         -- the bill being settled
    Account int,
    Contra int,
    Amount decimal(18,4),
    NetAmount decimal(18,4),
    Discount decimal(18,4) DEFAULT 0,
    Comment1 nvarchar(250),
    Comment2 nvarchar(250),
    Comment3 nvarchar(50),           -- DEBIT / CREDIT
    Billingtime datetime,
    Username int
)
GO

-- MASTER_DAYBOOK_ENTRY.vb
CREATE TABLE Daybook_Entry (
    SNo int,
    Date datetime,
    Debitaccount int,
    Creditaccount int,
    Amount decimal(18,4),
    Narrations nvarchar(500)
)
GO

-- ===================================================================================
-- Staff
-- ===================================================================================

-- CrystalReport.vb (payroll report), DataSet1TableAdapters/DataSet1.Designer.vb (dbo.Staffpayroll)
CREATE TABLE Staffpayroll (
    Account bigint,                  -- Master_Account.ID (staff)
    Day nvarchar(21),
    Present decimal(18,2),           -- 1 present, 0.5 half day, 0 absent
    Monthnames nvarchar(20)          -- "M-yyyy", e.g. 12-2026 (no leading zero)
)
GO

-- DataSet1TableAdapters/DataSet1.Designer.vb (dbo.Staffattendance)
CREATE TABLE Staffattendance (
    Account bigint,
    Day nvarchar(21),
    Present decimal(18,2)
)
GO

-- ===================================================================================
-- Menu, report designer, grid layouts
-- ===================================================================================

-- MANAGE_REPORT.vb (tree, copy, delete, export, import), GENERATE_REPORT.PrintSettings.vb (export spec)
-- REPORTID is a "_"-separated path (M2_3_14, M10_8_1); every id must contain "_".
CREATE TABLE Menu_Settings (
    ID int IDENTITY(1,1) PRIMARY KEY,
    REPORTID nvarchar(200),
    REPORTNAME nvarchar(200),
    HEADERTEXT nvarchar(200),
    CLICK nvarchar(50),              -- MAIN_MENU_CLICK / MENUCLICK ('' for group rows)
    VISIBLITY bit DEFAULT 1
)
GO

-- GENERATE_REPORT.QueryGeneration.vb, GENERATE_REPORT.ConditionsAndDialog.vb, GENERATE_REPORT.PrintSettings.vb, MANAGE_REPORT.vb, MAINFORM.ReportMenu.vb (MANUALQUERY)
-- Stored SQL and free text have ' replaced by the letter U+0986; written as N'' literals.
CREATE TABLE Report_ConfigQuery (
    REPORTID nvarchar(200),
    REPORTNAME nvarchar(200),
    BASETABLE nvarchar(200),
    MASTERTABLE nvarchar(1000),      -- "T1+T2+..."
    QUERY nvarchar(max),             -- generated by GENERATE_REPORT.LOADDATA
    CONDITION nvarchar(max),
    SHOWDIALOG bit DEFAULT 0,
    DIALOGQUERY nvarchar(max),       -- 12 lines x 4 cells (name, query, label, show), cells split by NCHAR(14)
    MANUAL nvarchar(50),             -- None / Manual / Ledger / CUIReport / GUIReport / CLReport
    MANUALQUERY nvarchar(max),
    LedgerQUERY nvarchar(max)
)
GO

-- GENERATE_REPORT.QueryGeneration.vb, GENERATE_REPORT.Columns.vb, GENERATE_REPORT.ConditionsAndDialog.vb, MANAGE_REPORT.vb: one row per report column.
-- LOADDATA and DATA_LOAD read the text columns without DBNull checks, and MANAGE_REPORT's copy
-- leaves SpecialField and RemoveChar out, hence the defaults.
CREATE TABLE Report_ConfigReport (
    ID int IDENTITY(1,1) PRIMARY KEY,
    RNo int,
    REPORTNAME nvarchar(200),
    REPORTID nvarchar(200),
    TableName nvarchar(200) DEFAULT '',
    FieldName nvarchar(200) DEFAULT '',
    MTable nvarchar(200) DEFAULT '',
    RField nvarchar(200) DEFAULT '',
    SField nvarchar(200) DEFAULT '',
    MTable1 nvarchar(200) DEFAULT '',
    RField1 nvarchar(200) DEFAULT '',
    SField1 nvarchar(200) DEFAULT '',
    MTable2 nvarchar(200) DEFAULT '',
    RField2 nvarchar(200) DEFAULT '',
    SField2 nvarchar(200) DEFAULT '',
    MTable3 nvarchar(200) DEFAULT '',
    RField3 nvarchar(200) DEFAULT '',
    SField3 nvarchar(200) DEFAULT '',
    HeaderText nvarchar(200) DEFAULT '',
    Aggregate nvarchar(20) DEFAULT '',
    GroupBy nvarchar(10) DEFAULT '',
    OrderBy nvarchar(10) DEFAULT '',
    RemoveChar bit,
    Prefix nvarchar(100) DEFAULT '',
    Suffix nvarchar(100) DEFAULT '',
    Total bit DEFAULT 0,
    Hide bit DEFAULT 0,
    Wrap bit DEFAULT 0,
    Replacechar nvarchar(200) DEFAULT '?',   -- "find?replace"
    ColumnType nvarchar(20) DEFAULT 'TEXT',  -- TEXT / NUMBER / DATE
    NoOfDecimal nvarchar(10) DEFAULT '',
    DateFormat nvarchar(100) DEFAULT '',     -- e.g. "(3).dd/MM/yyyy"
    FooderText nvarchar(200) DEFAULT '',
    Formula bit DEFAULT 0,
    FormulaType nvarchar(20) DEFAULT '',
    FormulaExpression nvarchar(max) DEFAULT '',
    Font nvarchar(100) DEFAULT '',
    BackColor nvarchar(20) DEFAULT '',
    ForeColor nvarchar(20) DEFAULT '',
    Align nvarchar(50) DEFAULT '',
    Width int,
    RepairTotal bit DEFAULT 0,
    SpecialField nvarchar(max) DEFAULT ''
)
GO

-- GENERATE_REPORT.PrintSettings.vb, MANAGE_REPORT.vb: header/footer lines of a report.
-- PForecolor/PBackcolor are ARGB integers read with CInt; MANAGE_REPORT's copy leaves them out.
CREATE TABLE Report_ConfigPrint (
    ID int IDENTITY(1,1) PRIMARY KEY,
    ReportID nvarchar(200),
    ReportName nvarchar(200),
    POrder int,
    PHeaderText nvarchar(500),
    PFont nvarchar(100),
    PAlign nvarchar(20),             -- 0.Left / 1.Center / 2.Right / None
    PHeight int,
    PForecolor int DEFAULT -16777216,
    PBackcolor int DEFAULT -1,
    PDisplay int DEFAULT 1,          -- 0/1
    PShowIn nvarchar(20)             -- First / Middle / Last / All / None
)
GO

-- MANAGE_REPORT.vb only (copy, delete, export); no visible code writes it
CREATE TABLE Report_ConfigCondition (
    REPORTID nvarchar(200),
    REPORTNAME nvarchar(200),
    OP1 nvarchar(50),
    GATE nvarchar(50),
    OP2 nvarchar(50),
    FUN nvarchar(50),
    OP3 nvarchar(50),
    FUNORG1 nvarchar(50),
    TABLES nvarchar(200),
    FIELDS nvarchar(200),
    FUNORG2 nvarchar(50),
    OP nvarchar(50),
    VALUE nvarchar(max),
    CL1 nvarchar(50),
    CL2 nvarchar(50),
    CL3 nvarchar(50)
)
GO

-- MANAGE_REPORT.vb only (copy, delete, export); no visible code writes it
CREATE TABLE Report_ConfigDialog (
    REPORTID nvarchar(200),
    REPORTNAME nvarchar(200),
    FTTDIALOG nvarchar(50),
    FTTTABLENAME nvarchar(200),
    FTTFIELDNAME nvarchar(200),
    FTTFIELDLIST nvarchar(max),
    FTTCONDITION nvarchar(max),
    FTTFILTER nvarchar(200),
    FTDIALOG nvarchar(50),
    AGEDIALOG nvarchar(50)
)
GO

-- Work table of the Ledger reports (LOAD_REPORT): Report_ConfigQuery.LedgerQUERY is "command~query",
-- the command fills this table and the query reads it.
CREATE TABLE Report_Ledger (
    Date datetime,
    VNo nvarchar(50),
    Particulars nvarchar(200),
    Debit decimal(18,2),
    Credit decimal(18,2)
)
GO

-- MASTER_BILLCLEAR.Entry.vb, MASTER_BILLCLEAR.Grid.vb (CASH, BANK, DEBITNOTE_BILLS, CREDITNOTE_BILLS), GENERATE_REPORT.PrintSettings.vb
-- (PRINTGRID), PRODUCT_INFO.Template.vb, PRODUCT_INFO_II.Units.vb (MASTER_PRODUCT_UNIT), master_bulk_product.vb
-- (BULK PRODUCT), MASTER_BULK_UNIT_RATE.vb, MASTER_PRICELIST.vb (BULK_PRODUCT_UNIT).
-- Most grids hide every column first and show only the ones listed here.
CREATE TABLE GridAdjustment (
    GridName nvarchar(100),
    Field nvarchar(100),
    Width int,
    LabelName nvarchar(100),
    Visiblity bit,                   -- read as ISNull(Visiblity,'True')
    Display_At int
)
GO

-- ===================================================================================
-- Views (objects the code only reads)
-- ===================================================================================

-- MASTER_BILLCLEAR.Summary.vb, MASTER_BILLCLEAR.Entry.vb: open bills per party. One row per bill (the amount to settle and what
-- was paid on the bill itself) and one row per bill-clearing line (Cash_Body.TowardsVNo), summed by
-- Mode+VNo. Mode is the side the settlement posts to the party: settling a sales bill (or a
-- purchase return) credits the party; settling a purchase bill (or a sales return) debits it. This
-- matches MASTER_TRANS_ANALYSIS, which counts CASH+CREDIT lines as receipts and CASH+DEBIT lines as
-- payments, and MASTER_BILLCLEAR's save, which puts the party in Contra on CREDIT lines.
CREATE VIEW Balancevoucher AS
SELECT 'CREDIT' AS Mode, VNo, Account, Date,
       ISNULL(InvoiceValue,0) AS InvoiceValue,
       ISNULL(CashReceipt,0)-ISNULL(CashRefund,0) AS Paid,
       ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0) AS Balance
FROM Sales_Header
UNION ALL
SELECT 'CREDIT', VNo, Account, Date,
       ISNULL(InvoiceValue,0),
       ISNULL(CashReceipt,0)-ISNULL(CashRefund,0),
       ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0)
FROM PurchaseReturn_Header
UNION ALL
SELECT 'DEBIT', VNo, Account, Date,
       ISNULL(InvoiceValue,0),
       ISNULL(CashReceipt,0)-ISNULL(CashRefund,0),
       ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0)
FROM Purchase_Header
UNION ALL
SELECT 'DEBIT', VNo, Account, Date,
       ISNULL(InvoiceValue,0),
       ISNULL(CashReceipt,0)-ISNULL(CashRefund,0),
       ISNULL(InvoiceValue,0)-ISNULL(CashReceipt,0)+ISNULL(CashRefund,0)
FROM SalesReturn_Header
UNION ALL
SELECT Comment3, TowardsVNo,
       CASE WHEN Comment3='CREDIT' THEN Contra ELSE Account END,
       Date,
       0,
       ISNULL(NetAmount,0),
       -ISNULL(NetAmount,0)
FROM Cash_Body
WHERE Comment3 IN ('DEBIT','CREDIT') AND ISNULL(TowardsVNo,'')<>''
GO

-- MASTER_PRODUCT_ANALYSIS.vb: stock movements per product and date, in base units
-- (UnitQty+FreeProductQty, as PRODUCT_INFO's stock repair counts them). The form strips '.000'
-- from every column's text and '.0000' from Sales and Purchase, so those two have scale 4 and
-- the rest scale 3. Movements with no table in the code (physical stock, production, shortages,
-- excess, expiry, damage, consumption) are 0.
CREATE VIEW Product_Analysis AS
SELECT b.Product, h.Date,
       CONVERT(decimal(18,3), ISNULL(b.UnitQty,0)+ISNULL(b.FreeProductQty,0)) AS OpeningStock,
       CONVERT(decimal(18,4), 0) AS Sales,
       CONVERT(decimal(18,3), 0) AS SalesReturn,
       CONVERT(decimal(18,4), 0) AS Purchase,
       CONVERT(decimal(18,3), 0) AS PurchaseReturn,
       CONVERT(decimal(18,3), 0) AS Physicalstock,
       CONVERT(decimal(18,3), 0) AS ProductionIssued,
       CONVERT(decimal(18,3), 0) AS ProductionReceipt,
       CONVERT(decimal(18,3), 0) AS Shortages,
       CONVERT(decimal(18,3), 0) AS Excess,
       CONVERT(decimal(18,3), 0) AS Expiredstock,
       CONVERT(decimal(18,3), 0) AS Damaged,
       CONVERT(decimal(18,3), 0) AS Internalconsumption
FROM OPENINGSTOCK_Body b INNER JOIN OPENINGSTOCK_Header h ON h.VNo=b.VNo
UNION ALL
SELECT b.Product, h.Date,
       CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,4), ISNULL(b.UnitQty,0)+ISNULL(b.FreeProductQty,0)),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,4), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0)
FROM Sales_Body b INNER JOIN Sales_Header h ON h.VNo=b.VNo
UNION ALL
SELECT b.Product, h.Date,
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,4), 0),
       CONVERT(decimal(18,3), ISNULL(b.UnitQty,0)+ISNULL(b.FreeProductQty,0)),
       CONVERT(decimal(18,4), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0)
FROM SalesReturn_Body b INNER JOIN SalesReturn_Header h ON h.VNo=b.VNo
UNION ALL
SELECT b.Product, h.Date,
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,4), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,4), ISNULL(b.UnitQty,0)+ISNULL(b.FreeProductQty,0)),
       CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0)
FROM Purchase_Body b INNER JOIN Purchase_Header h ON h.VNo=b.VNo
UNION ALL
SELECT b.Product, h.Date,
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,4), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,4), 0),
       CONVERT(decimal(18,3), ISNULL(b.UnitQty,0)+ISNULL(b.FreeProductQty,0)),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0),
       CONVERT(decimal(18,3), 0), CONVERT(decimal(18,3), 0)
FROM PurchaseReturn_Body b INNER JOIN PurchaseReturn_Header h ON h.VNo=b.VNo
GO

-- PRODUCT_INFO.Units.vb, PRODUCT_INFO_II.Units.vb: "Select Count(*) From StockLedger Where UNIT=<price-list
-- id>" decides whether a product unit has been used. Read-only, so a view of the units used by
-- the voucher bodies.
CREATE VIEW StockLedger AS
SELECT VNo, Product, Unit AS UNIT FROM OPENINGSTOCK_Body
UNION ALL
SELECT VNo, Product, Unit FROM Sales_Body
UNION ALL
SELECT VNo, Product, Unit FROM SalesReturn_Body
UNION ALL
SELECT VNo, Product, Unit FROM Purchase_Body
UNION ALL
SELECT VNo, Product, Unit FROM PurchaseReturn_Body
GO

-- CrystalReport.vb (attendance report): "SELECT * FROM [Attendancesummary] Salaryattendance Where
-- SalaryID=@SalaryID", filled into the DataSet table Salaryattendance, whose columns are
-- Days, Salaryid, Duty, Name, a_pre, abs, dhour, wday, Companyname, Address1, Address2, Reportstr.
-- One row per staff member and salary month (Staffpayroll.Monthnames, e.g. 12-2026).
-- Nothing records hours, so dhour is 0.
CREATE VIEW Attendancesummary AS
SELECT COUNT(*) AS Days,
       M.Monthnames AS Salaryid,
       SUM(M.Present) AS Duty,
       (SELECT Name FROM Master_Account WHERE ID=M.Account) AS Name,
       SUM(M.Present) AS a_pre,
       COUNT(*)-SUM(M.Present) AS [abs],
       CONVERT(decimal(18,2), 0) AS dhour,
       COUNT(*) AS wday,
       (SELECT Name FROM Master_Company WHERE ID=1) AS Companyname,
       (SELECT Address1 FROM Master_Company WHERE ID=1) AS Address1,
       (SELECT Address2 FROM Master_Company WHERE ID=1) AS Address2,
       'Attendance Summary for '+M.Monthnames AS Reportstr
FROM Staffpayroll M
GROUP BY M.Monthnames, M.Account
GO
