Partial Class MAINFORM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAINFORM))
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProductToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PURCHASEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PURCHASEToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.PURCHASERETURNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.SALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SALESToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.SALESRETURNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CASHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CASHPAYMENT = New System.Windows.Forms.ToolStripMenuItem
        Me.CASHRECEIPT = New System.Windows.Forms.ToolStripMenuItem
        Me.BANKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BANKPAYMENT = New System.Windows.Forms.ToolStripMenuItem
        Me.BANKRECEIPT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MASTERBILL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DAYBOOKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DAYALLDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.DAYSHORTDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.DAYSUMMARYDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.PROFITANDLOSS = New System.Windows.Forms.ToolStripMenuItem
        Me.BALANCESHEET = New System.Windows.Forms.ToolStripMenuItem
        Me.TRIALBALANCE = New System.Windows.Forms.ToolStripMenuItem
        Me.PRODUCTPROFIT = New System.Windows.Forms.ToolStripMenuItem
        Me.BALANCEREPORT = New System.Windows.Forms.ToolStripMenuItem
        Me.ALLDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.SHORTDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.SUMMARYDETAIL = New System.Windows.Forms.ToolStripMenuItem
        Me.VATDETAILS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.TRANSACTIONREPORTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TRANSACTIONSALES = New System.Windows.Forms.ToolStripMenuItem
        Me.TSALEALL = New System.Windows.Forms.ToolStripMenuItem
        Me.TSALESHORT = New System.Windows.Forms.ToolStripMenuItem
        Me.TRANSACTIONPURCHASE = New System.Windows.Forms.ToolStripMenuItem
        Me.TPURCHASEALL = New System.Windows.Forms.ToolStripMenuItem
        Me.TPURCHASESHORT = New System.Windows.Forms.ToolStripMenuItem
        Me.TRANSACTIONSALESRETURN = New System.Windows.Forms.ToolStripMenuItem
        Me.TSALESRETURNALL = New System.Windows.Forms.ToolStripMenuItem
        Me.TSALESRETURNSHORT = New System.Windows.Forms.ToolStripMenuItem
        Me.TRANSACTIONPURCHASERETURN = New System.Windows.Forms.ToolStripMenuItem
        Me.TPURCHASERETURNALL = New System.Windows.Forms.ToolStripMenuItem
        Me.TPURCHASERETURNSHORT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.EXPIREDSHORT = New System.Windows.Forms.ToolStripMenuItem
        Me.EXPIRYGENERATE = New System.Windows.Forms.ToolStripMenuItem
        Me.EXPIREDDETAILSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EXPIREDSHORTDETAILToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MDITAB = New MdiTabControl.TabControl
        Me.RECENT = New System.Windows.Forms.Button
        Me.STATUS_PNL = New System.Windows.Forms.Panel
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.BTNPrinters = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.CompanyName = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.SERVERNAME = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Systemname = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Username = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.BTN_Quickwindow = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.BTN_cleartemp = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Databasename = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Usertype = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Login_Menu = New System.Windows.Forms.ToolStripStatusLabel
        Me.MDI_PNL = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.STATUS_PNL.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.MDI_PNL.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripSeparator1, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3})
        Me.FileMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(64, 23)
        Me.FileMenu.Text = "&MASTER"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyToolStripMenuItem, Me.ToolStripSeparator2, Me.CustomerToolStripMenuItem, Me.ToolStripSeparator4, Me.SupplierToolStripMenuItem, Me.ToolStripSeparator5})
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.NewToolStripMenuItem.Text = "&ACCOUNT"
        '
        'CompanyToolStripMenuItem
        '
        Me.CompanyToolStripMenuItem.Name = "CompanyToolStripMenuItem"
        Me.CompanyToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.CompanyToolStripMenuItem.Text = "COMPANY"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(133, 6)
        '
        'CustomerToolStripMenuItem
        '
        Me.CustomerToolStripMenuItem.Name = "CustomerToolStripMenuItem"
        Me.CustomerToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.CustomerToolStripMenuItem.Text = "CUSTOMER"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(133, 6)
        '
        'SupplierToolStripMenuItem
        '
        Me.SupplierToolStripMenuItem.Name = "SupplierToolStripMenuItem"
        Me.SupplierToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.SupplierToolStripMenuItem.Text = "SUPPLIER"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(133, 6)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(128, 6)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductToolStripMenuItem, Me.ToolStripSeparator9, Me.MasterToolStripMenuItem, Me.ToolStripSeparator10})
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.OpenToolStripMenuItem.Text = "&PRODUCT"
        '
        'ProductToolStripMenuItem
        '
        Me.ProductToolStripMenuItem.Name = "ProductToolStripMenuItem"
        Me.ProductToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ProductToolStripMenuItem.Text = "PRODUCT"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(125, 6)
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MasterToolStripMenuItem.Text = "MASTER"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(125, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(128, 6)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 23)
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PURCHASEToolStripMenuItem, Me.ToolStripSeparator12, Me.SALESToolStripMenuItem, Me.ToolStripSeparator13})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(68, 23)
        Me.EditMenu.Text = "&PROCESS"
        '
        'PURCHASEToolStripMenuItem
        '
        Me.PURCHASEToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PURCHASEToolStripMenuItem1, Me.ToolStripSeparator14, Me.PURCHASERETURNToolStripMenuItem, Me.ToolStripSeparator15})
        Me.PURCHASEToolStripMenuItem.Name = "PURCHASEToolStripMenuItem"
        Me.PURCHASEToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.PURCHASEToolStripMenuItem.Text = "PURCHASE"
        '
        'PURCHASEToolStripMenuItem1
        '
        Me.PURCHASEToolStripMenuItem1.Name = "PURCHASEToolStripMenuItem1"
        Me.PURCHASEToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.PURCHASEToolStripMenuItem1.Text = "PURCHASE"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(177, 6)
        '
        'PURCHASERETURNToolStripMenuItem
        '
        Me.PURCHASERETURNToolStripMenuItem.Name = "PURCHASERETURNToolStripMenuItem"
        Me.PURCHASERETURNToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PURCHASERETURNToolStripMenuItem.Text = "PURCHASE RETURN"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(130, 6)
        '
        'SALESToolStripMenuItem
        '
        Me.SALESToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SALESToolStripMenuItem1, Me.ToolStripSeparator17, Me.SALESRETURNToolStripMenuItem, Me.ToolStripSeparator16})
        Me.SALESToolStripMenuItem.Name = "SALESToolStripMenuItem"
        Me.SALESToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.SALESToolStripMenuItem.Text = "SALES"
        '
        'SALESToolStripMenuItem1
        '
        Me.SALESToolStripMenuItem1.Name = "SALESToolStripMenuItem1"
        Me.SALESToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.SALESToolStripMenuItem1.Text = "SALES"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(150, 6)
        '
        'SALESRETURNToolStripMenuItem
        '
        Me.SALESRETURNToolStripMenuItem.Name = "SALESRETURNToolStripMenuItem"
        Me.SALESRETURNToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.SALESRETURNToolStripMenuItem.Text = "SALES RETURN"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(150, 6)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(130, 6)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CASHToolStripMenuItem, Me.BANKToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(79, 23)
        Me.ToolsMenu.Text = "&FINANCIAL"
        '
        'CASHToolStripMenuItem
        '
        Me.CASHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CASHPAYMENT, Me.CASHRECEIPT})
        Me.CASHToolStripMenuItem.Name = "CASHToolStripMenuItem"
        Me.CASHToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.CASHToolStripMenuItem.Text = "CASH"
        '
        'CASHPAYMENT
        '
        Me.CASHPAYMENT.Name = "CASHPAYMENT"
        Me.CASHPAYMENT.Size = New System.Drawing.Size(163, 22)
        Me.CASHPAYMENT.Text = "CASH PAYMENT"
        '
        'CASHRECEIPT
        '
        Me.CASHRECEIPT.Name = "CASHRECEIPT"
        Me.CASHRECEIPT.Size = New System.Drawing.Size(163, 22)
        Me.CASHRECEIPT.Text = "CASH RECEIPT"
        '
        'BANKToolStripMenuItem
        '
        Me.BANKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BANKPAYMENT, Me.BANKRECEIPT})
        Me.BANKToolStripMenuItem.Name = "BANKToolStripMenuItem"
        Me.BANKToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.BANKToolStripMenuItem.Text = "BANK"
        '
        'BANKPAYMENT
        '
        Me.BANKPAYMENT.Name = "BANKPAYMENT"
        Me.BANKPAYMENT.Size = New System.Drawing.Size(163, 22)
        Me.BANKPAYMENT.Text = "BANK PAYMENT"
        '
        'BANKRECEIPT
        '
        Me.BANKRECEIPT.Name = "BANKRECEIPT"
        Me.BANKRECEIPT.Size = New System.Drawing.Size(163, 22)
        Me.BANKRECEIPT.Text = "BANK RECEIPT"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 23)
        '
        'MASTERBILL
        '
        Me.MASTERBILL.Name = "MASTERBILL"
        Me.MASTERBILL.Size = New System.Drawing.Size(41, 23)
        Me.MASTERBILL.Text = "&BILL"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 23)
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAYBOOKToolStripMenuItem, Me.PROFITANDLOSS, Me.BALANCESHEET, Me.TRIALBALANCE, Me.PRODUCTPROFIT, Me.BALANCEREPORT, Me.VATDETAILS})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(109, 23)
        Me.ViewMenu.Text = "&SPECIAL REPORT"
        '
        'DAYBOOKToolStripMenuItem
        '
        Me.DAYBOOKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DAYALLDETAIL, Me.DAYSHORTDETAIL, Me.DAYSUMMARYDETAIL})
        Me.DAYBOOKToolStripMenuItem.Name = "DAYBOOKToolStripMenuItem"
        Me.DAYBOOKToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DAYBOOKToolStripMenuItem.Text = "DAY BOOK"
        '
        'DAYALLDETAIL
        '
        Me.DAYALLDETAIL.Name = "DAYALLDETAIL"
        Me.DAYALLDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.DAYALLDETAIL.Text = "ALL DETAIL"
        '
        'DAYSHORTDETAIL
        '
        Me.DAYSHORTDETAIL.Name = "DAYSHORTDETAIL"
        Me.DAYSHORTDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.DAYSHORTDETAIL.Text = "SHORT DETAIL"
        '
        'DAYSUMMARYDETAIL
        '
        Me.DAYSUMMARYDETAIL.Name = "DAYSUMMARYDETAIL"
        Me.DAYSUMMARYDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.DAYSUMMARYDETAIL.Text = "SUMMARY DETAIL"
        '
        'PROFITANDLOSS
        '
        Me.PROFITANDLOSS.CheckOnClick = True
        Me.PROFITANDLOSS.Name = "PROFITANDLOSS"
        Me.PROFITANDLOSS.Size = New System.Drawing.Size(172, 22)
        Me.PROFITANDLOSS.Text = "&PROFIT AND LOSS"
        '
        'BALANCESHEET
        '
        Me.BALANCESHEET.CheckOnClick = True
        Me.BALANCESHEET.Name = "BALANCESHEET"
        Me.BALANCESHEET.Size = New System.Drawing.Size(172, 22)
        Me.BALANCESHEET.Text = "&BALANCE SHEET"
        '
        'TRIALBALANCE
        '
        Me.TRIALBALANCE.Name = "TRIALBALANCE"
        Me.TRIALBALANCE.Size = New System.Drawing.Size(172, 22)
        Me.TRIALBALANCE.Text = "TRIAL BALANCE"
        '
        'PRODUCTPROFIT
        '
        Me.PRODUCTPROFIT.Name = "PRODUCTPROFIT"
        Me.PRODUCTPROFIT.Size = New System.Drawing.Size(172, 22)
        Me.PRODUCTPROFIT.Text = "PRODUCT PROFIT"
        '
        'BALANCEREPORT
        '
        Me.BALANCEREPORT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ALLDETAIL, Me.SHORTDETAIL, Me.SUMMARYDETAIL})
        Me.BALANCEREPORT.Name = "BALANCEREPORT"
        Me.BALANCEREPORT.Size = New System.Drawing.Size(172, 22)
        Me.BALANCEREPORT.Text = "BALANCE REPORT"
        '
        'ALLDETAIL
        '
        Me.ALLDETAIL.Name = "ALLDETAIL"
        Me.ALLDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.ALLDETAIL.Text = "ALL DETAIL"
        '
        'SHORTDETAIL
        '
        Me.SHORTDETAIL.Name = "SHORTDETAIL"
        Me.SHORTDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.SHORTDETAIL.Text = "SHORT DETAIL"
        '
        'SUMMARYDETAIL
        '
        Me.SUMMARYDETAIL.Name = "SUMMARYDETAIL"
        Me.SUMMARYDETAIL.Size = New System.Drawing.Size(173, 22)
        Me.SUMMARYDETAIL.Text = "SUMMARY DETAIL"
        '
        'VATDETAILS
        '
        Me.VATDETAILS.Name = "VATDETAILS"
        Me.VATDETAILS.Size = New System.Drawing.Size(172, 22)
        Me.VATDETAILS.Text = "VAT DETAILS"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 23)
        '
        'TRANSACTIONREPORTToolStripMenuItem
        '
        Me.TRANSACTIONREPORTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRANSACTIONSALES, Me.TRANSACTIONPURCHASE, Me.TRANSACTIONSALESRETURN, Me.TRANSACTIONPURCHASERETURN})
        Me.TRANSACTIONREPORTToolStripMenuItem.Name = "TRANSACTIONREPORTToolStripMenuItem"
        Me.TRANSACTIONREPORTToolStripMenuItem.Size = New System.Drawing.Size(146, 23)
        Me.TRANSACTIONREPORTToolStripMenuItem.Text = "&TRANSACTION REPORT"
        '
        'TRANSACTIONSALES
        '
        Me.TRANSACTIONSALES.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSALEALL, Me.TSALESHORT})
        Me.TRANSACTIONSALES.Name = "TRANSACTIONSALES"
        Me.TRANSACTIONSALES.Size = New System.Drawing.Size(180, 22)
        Me.TRANSACTIONSALES.Text = "&SALES"
        '
        'TSALEALL
        '
        Me.TSALEALL.Name = "TSALEALL"
        Me.TSALEALL.Size = New System.Drawing.Size(159, 22)
        Me.TSALEALL.Text = "&ALL DETAILS"
        '
        'TSALESHORT
        '
        Me.TSALESHORT.Name = "TSALESHORT"
        Me.TSALESHORT.Size = New System.Drawing.Size(159, 22)
        Me.TSALESHORT.Text = "&SHORT DETAILS"
        '
        'TRANSACTIONPURCHASE
        '
        Me.TRANSACTIONPURCHASE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPURCHASEALL, Me.TPURCHASESHORT})
        Me.TRANSACTIONPURCHASE.Name = "TRANSACTIONPURCHASE"
        Me.TRANSACTIONPURCHASE.Size = New System.Drawing.Size(180, 22)
        Me.TRANSACTIONPURCHASE.Text = "&PURCHASE"
        '
        'TPURCHASEALL
        '
        Me.TPURCHASEALL.Name = "TPURCHASEALL"
        Me.TPURCHASEALL.Size = New System.Drawing.Size(159, 22)
        Me.TPURCHASEALL.Text = "&ALL DETAILS"
        '
        'TPURCHASESHORT
        '
        Me.TPURCHASESHORT.Name = "TPURCHASESHORT"
        Me.TPURCHASESHORT.Size = New System.Drawing.Size(159, 22)
        Me.TPURCHASESHORT.Text = "&SHORT DETAILS"
        '
        'TRANSACTIONSALESRETURN
        '
        Me.TRANSACTIONSALESRETURN.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSALESRETURNALL, Me.TSALESRETURNSHORT})
        Me.TRANSACTIONSALESRETURN.Name = "TRANSACTIONSALESRETURN"
        Me.TRANSACTIONSALESRETURN.Size = New System.Drawing.Size(180, 22)
        Me.TRANSACTIONSALESRETURN.Text = "&SALES RETURN"
        '
        'TSALESRETURNALL
        '
        Me.TSALESRETURNALL.Name = "TSALESRETURNALL"
        Me.TSALESRETURNALL.Size = New System.Drawing.Size(159, 22)
        Me.TSALESRETURNALL.Text = "&ALL DETAILS"
        '
        'TSALESRETURNSHORT
        '
        Me.TSALESRETURNSHORT.Name = "TSALESRETURNSHORT"
        Me.TSALESRETURNSHORT.Size = New System.Drawing.Size(159, 22)
        Me.TSALESRETURNSHORT.Text = "&SHORT DETAILS"
        '
        'TRANSACTIONPURCHASERETURN
        '
        Me.TRANSACTIONPURCHASERETURN.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPURCHASERETURNALL, Me.TPURCHASERETURNSHORT})
        Me.TRANSACTIONPURCHASERETURN.Name = "TRANSACTIONPURCHASERETURN"
        Me.TRANSACTIONPURCHASERETURN.Size = New System.Drawing.Size(180, 22)
        Me.TRANSACTIONPURCHASERETURN.Text = "&PURCHASE RETURN"
        '
        'TPURCHASERETURNALL
        '
        Me.TPURCHASERETURNALL.Name = "TPURCHASERETURNALL"
        Me.TPURCHASERETURNALL.Size = New System.Drawing.Size(159, 22)
        Me.TPURCHASERETURNALL.Text = "&ALL DETAILS"
        '
        'TPURCHASERETURNSHORT
        '
        Me.TPURCHASERETURNSHORT.Name = "TPURCHASERETURNSHORT"
        Me.TPURCHASERETURNSHORT.Size = New System.Drawing.Size(159, 22)
        Me.TPURCHASERETURNSHORT.Text = "&SHORT DETAILS"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 23)
        '
        'EXPIREDSHORT
        '
        Me.EXPIREDSHORT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EXPIRYGENERATE, Me.EXPIREDDETAILSToolStripMenuItem, Me.EXPIREDSHORTDETAILToolStripMenuItem})
        Me.EXPIREDSHORT.Name = "EXPIREDSHORT"
        Me.EXPIREDSHORT.Size = New System.Drawing.Size(81, 23)
        Me.EXPIREDSHORT.Text = "EXPIRY LIST"
        '
        'EXPIRYGENERATE
        '
        Me.EXPIRYGENERATE.Name = "EXPIRYGENERATE"
        Me.EXPIRYGENERATE.Size = New System.Drawing.Size(200, 22)
        Me.EXPIRYGENERATE.Text = "EXPIRY GENERATE"
        '
        'EXPIREDDETAILSToolStripMenuItem
        '
        Me.EXPIREDDETAILSToolStripMenuItem.Name = "EXPIREDDETAILSToolStripMenuItem"
        Me.EXPIREDDETAILSToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EXPIREDDETAILSToolStripMenuItem.Text = "EXPIRED ALL DETAILS"
        '
        'EXPIREDSHORTDETAILToolStripMenuItem
        '
        Me.EXPIREDSHORTDETAILToolStripMenuItem.Name = "EXPIREDSHORTDETAILToolStripMenuItem"
        Me.EXPIREDSHORTDETAILToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.EXPIREDSHORTDETAILToolStripMenuItem.Text = "EXPIRED SHORT DETAIL"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'MDITAB
        '
        Me.MDITAB.Alignment = MdiTabControl.TabControl.TabAlignment.Top
        Me.MDITAB.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.MDITAB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MDITAB.BackHighColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MDITAB.BorderColor = System.Drawing.SystemColors.Window
        Me.MDITAB.BorderColorDisabled = System.Drawing.SystemColors.Window
        Me.MDITAB.ControlButtonBackHighColor = System.Drawing.SystemColors.Window
        Me.MDITAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MDITAB.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDITAB.ForeColor = System.Drawing.Color.Blue
        Me.MDITAB.Location = New System.Drawing.Point(0, 0)
        Me.MDITAB.Margin = New System.Windows.Forms.Padding(0)
        Me.MDITAB.MenuRenderer = Nothing
        Me.MDITAB.Name = "MDITAB"
        Me.MDITAB.Size = New System.Drawing.Size(1090, 461)
        Me.MDITAB.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.None
        Me.MDITAB.TabBackHighColor = System.Drawing.SystemColors.InactiveCaption
        Me.MDITAB.TabBackHighColorDisabled = System.Drawing.SystemColors.InactiveCaption
        Me.MDITAB.TabBackLowColor = System.Drawing.SystemColors.Window
        Me.MDITAB.TabBackLowColorDisabled = System.Drawing.SystemColors.Window
        Me.MDITAB.TabBorderEnhanced = True
        Me.MDITAB.TabBorderEnhanceWeight = MdiTabControl.TabControl.Weight.Medium
        Me.MDITAB.TabCloseButtonImage = Nothing
        Me.MDITAB.TabCloseButtonImageDisabled = Nothing
        Me.MDITAB.TabCloseButtonImageHot = Nothing
        Me.MDITAB.TabIconSize = New System.Drawing.Size(0, 0)
        Me.MDITAB.TabIndex = 11
        Me.MDITAB.TabOffset = 0
        Me.MDITAB.TabPadLeft = 0
        Me.MDITAB.TabPadRight = 0
        Me.MDITAB.TabsDirection = MdiTabControl.TabControl.FlowDirection.LeftToRight
        Me.MDITAB.TabTop = 0
        '
        'RECENT
        '
        Me.RECENT.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.RECENT.Location = New System.Drawing.Point(786, 430)
        Me.RECENT.Name = "RECENT"
        Me.RECENT.Size = New System.Drawing.Size(75, 23)
        Me.RECENT.TabIndex = 13
        Me.RECENT.Text = "RECENT"
        Me.RECENT.UseVisualStyleBackColor = True
        Me.RECENT.Visible = False
        '
        'STATUS_PNL
        '
        Me.STATUS_PNL.Controls.Add(Me.StatusStrip)
        Me.STATUS_PNL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.STATUS_PNL.Location = New System.Drawing.Point(2, 462)
        Me.STATUS_PNL.Name = "STATUS_PNL"
        Me.STATUS_PNL.Size = New System.Drawing.Size(1090, 27)
        Me.STATUS_PNL.TabIndex = 16
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip.BackgroundImage = My.Resources.Resources.mnu_back
        Me.StatusStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StatusStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.BTNPrinters, Me.ToolStripStatusLabel6, Me.CompanyName, Me.ToolStripStatusLabel2, Me.SERVERNAME, Me.ToolStripStatusLabel3, Me.Systemname, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel12, Me.Username, Me.ToolStripStatusLabel7, Me.BTN_Quickwindow, Me.ToolStripStatusLabel1, Me.BTN_cleartemp, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel8, Me.Databasename, Me.ToolStripStatusLabel9, Me.Usertype, Me.ToolStripStatusLabel13, Me.Login_Menu})
        Me.StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1090, 27)
        Me.StatusStrip.TabIndex = 8
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel5.Spring = True
        Me.ToolStripStatusLabel5.Text = "|"
        '
        'BTNPrinters
        '
        Me.BTNPrinters.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNPrinters.ForeColor = System.Drawing.Color.Blue
        Me.BTNPrinters.Name = "BTNPrinters"
        Me.BTNPrinters.Size = New System.Drawing.Size(57, 22)
        Me.BTNPrinters.Text = "printers"
        Me.BTNPrinters.Visible = False
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel6.Spring = True
        Me.ToolStripStatusLabel6.Text = "|"
        Me.ToolStripStatusLabel6.Visible = False
        '
        'CompanyName
        '
        Me.CompanyName.BackColor = System.Drawing.Color.Transparent
        Me.CompanyName.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompanyName.ForeColor = System.Drawing.Color.Blue
        Me.CompanyName.Name = "CompanyName"
        Me.CompanyName.Size = New System.Drawing.Size(102, 22)
        Me.CompanyName.Text = "company name"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'SERVERNAME
        '
        Me.SERVERNAME.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SERVERNAME.ForeColor = System.Drawing.Color.Blue
        Me.SERVERNAME.Name = "SERVERNAME"
        Me.SERVERNAME.Size = New System.Drawing.Size(82, 22)
        Me.SERVERNAME.Text = "server name"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'Systemname
        '
        Me.Systemname.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Systemname.ForeColor = System.Drawing.Color.Blue
        Me.Systemname.Name = "Systemname"
        Me.Systemname.Size = New System.Drawing.Size(88, 22)
        Me.Systemname.Text = "Systemname"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel11.Text = "|"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel12.Text = "|"
        '
        'Username
        '
        Me.Username.BackColor = System.Drawing.Color.Transparent
        Me.Username.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Username.ForeColor = System.Drawing.Color.Blue
        Me.Username.Name = "Username"
        Me.Username.Size = New System.Drawing.Size(73, 22)
        Me.Username.Text = "user name"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(14, 22)
        Me.ToolStripStatusLabel7.Text = "|"
        '
        'BTN_Quickwindow
        '
        Me.BTN_Quickwindow.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Quickwindow.ForeColor = System.Drawing.Color.Blue
        Me.BTN_Quickwindow.Name = "BTN_Quickwindow"
        Me.BTN_Quickwindow.Size = New System.Drawing.Size(44, 22)
        Me.BTN_Quickwindow.Text = "quick"
        Me.BTN_Quickwindow.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(14, 22)
        Me.ToolStripStatusLabel1.Text = "|"
        Me.ToolStripStatusLabel1.Visible = False
        '
        'BTN_cleartemp
        '
        Me.BTN_cleartemp.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_cleartemp.ForeColor = System.Drawing.Color.Blue
        Me.BTN_cleartemp.Name = "BTN_cleartemp"
        Me.BTN_cleartemp.Size = New System.Drawing.Size(74, 22)
        Me.BTN_cleartemp.Text = "clear temp"
        Me.BTN_cleartemp.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(14, 22)
        Me.ToolStripStatusLabel4.Text = "|"
        Me.ToolStripStatusLabel4.Visible = False
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripStatusLabel8.Text = "min"
        Me.ToolStripStatusLabel8.Visible = False
        '
        'Databasename
        '
        Me.Databasename.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Databasename.ForeColor = System.Drawing.Color.Blue
        Me.Databasename.Name = "Databasename"
        Me.Databasename.Size = New System.Drawing.Size(101, 22)
        Me.Databasename.Text = "Databasename"
        Me.Databasename.Visible = False
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel9.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(14, 22)
        Me.ToolStripStatusLabel9.Text = "|"
        Me.ToolStripStatusLabel9.Visible = False
        '
        'Usertype
        '
        Me.Usertype.Font = New System.Drawing.Font("Californian FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Usertype.ForeColor = System.Drawing.Color.Blue
        Me.Usertype.Name = "Usertype"
        Me.Usertype.Size = New System.Drawing.Size(101, 22)
        Me.Usertype.Text = "Databasename"
        Me.Usertype.Visible = False
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel13.Text = "|"
        '
        'Login_Menu
        '
        Me.Login_Menu.Name = "Login_Menu"
        Me.Login_Menu.Size = New System.Drawing.Size(38, 22)
        Me.Login_Menu.Text = "Login"
        Me.Login_Menu.Visible = False
        '
        'MDI_PNL
        '
        Me.MDI_PNL.Controls.Add(Me.MDITAB)
        Me.MDI_PNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MDI_PNL.Location = New System.Drawing.Point(2, 1)
        Me.MDI_PNL.Name = "MDI_PNL"
        Me.MDI_PNL.Size = New System.Drawing.Size(1090, 461)
        Me.MDI_PNL.TabIndex = 17
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MAINFORM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.RECENT
        Me.ClientSize = New System.Drawing.Size(1094, 491)
        Me.Controls.Add(Me.MDI_PNL)
        Me.Controls.Add(Me.STATUS_PNL)
        Me.Controls.Add(Me.RECENT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MAINFORM"
        Me.Padding = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "EASY SOFT"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.STATUS_PNL.ResumeLayout(False)
        Me.STATUS_PNL.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MDI_PNL.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
