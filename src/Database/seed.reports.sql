-- Reports of the kinds seed.sql has none of: a Ledger report (LOAD_REPORT runs the
-- command part of LedgerQUERY, then shows the rows of its query part), a GUIReport (printed by
-- General_Class.Set_Print_GUIReportInfo with its Report_ConfigPrint lines) and a CUIReport (the text
-- page of DOS_PREVIEW). # stands for a quote in these queries; #fromdate#, #todate# and #textname1#
-- are the report dialog's values. DIALOGQUERY lines: name, query, label, shown (cells split by NCHAR(14)).
INSERT INTO Menu_Settings (REPORTID, REPORTNAME, HEADERTEXT, CLICK, VISIBLITY) VALUES
('M10_1_3', 'PARTY STATEMENT', 'PARTY STATEMENT', 'MENUCLICK', 1),
('M10_8_4', 'SALES BILL PRINT', 'SALES BILL PRINT', 'MENUCLICK', 1),
('M10_8_5', 'SALES REGISTER (TEXT)', 'SALES REGISTER (TEXT)', 'MENUCLICK', 1)
GO

INSERT INTO Report_ConfigQuery (REPORTID, REPORTNAME, BASETABLE, MASTERTABLE, QUERY, CONDITION, SHOWDIALOG, DIALOGQUERY, MANUAL, MANUALQUERY, LedgerQUERY) VALUES
('M10_1_3', 'PARTY STATEMENT', '', '', N'', N'', 1,
 N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'From Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N'To Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N'Select Name From Master_Account Where AccountType IN (3,4) And IsGroup=0 Order By Name'+NCHAR(14)+N'Party Name'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'Ledger', N'',
 N'DELETE FROM Report_Ledger; INSERT INTO Report_Ledger (Date,VNo,Particulars,Debit,Credit) SELECT Date,VNo,#Sales bill#,InvoiceValue,0 FROM Sales_Header WHERE Account=(SELECT ID FROM Master_Account WHERE Name=#textname1#) AND Date BETWEEN #fromdate# AND #todate#; INSERT INTO Report_Ledger (Date,VNo,Particulars,Debit,Credit) SELECT Date,VNo,#Purchase bill#,0,InvoiceValue FROM Purchase_Header WHERE Account=(SELECT ID FROM Master_Account WHERE Name=#textname1#) AND Date BETWEEN #fromdate# AND #todate#; INSERT INTO Report_Ledger (Date,VNo,Particulars,Debit,Credit) SELECT Date,VNo,#Received for #+TowardsVNo,0,NetAmount FROM Cash_Body WHERE Contra=(SELECT ID FROM Master_Account WHERE Name=#textname1#) AND Comment3=#CREDIT# AND Date BETWEEN #fromdate# AND #todate#; INSERT INTO Report_Ledger (Date,VNo,Particulars,Debit,Credit) SELECT Date,VNo,#Paid for #+TowardsVNo,NetAmount,0 FROM Cash_Body WHERE Account=(SELECT ID FROM Master_Account WHERE Name=#textname1#) AND Comment3=#DEBIT# AND Date BETWEEN #fromdate# AND #todate#~SELECT Convert(Nvarchar(20),Date,103) AS EntryDate,VNo,Particulars,Debit,Credit FROM Report_Ledger ORDER BY Date,VNo'),
('M10_8_4', 'SALES BILL PRINT', '', '', N'', N'', 1,
 N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N'Select VNo From Sales_Header Order By VNo'+NCHAR(14)+N'Bill No'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'GUIReport',
 N'SELECT (SELECT Name FROM Master_Product WHERE ID=B.Product) AS Product,B.Quantity AS Qty,B.SalesRate AS Rate,B.NetAmount AS Amount FROM Sales_Body B WHERE B.VNo=#textname1#',
 N''),
('M10_8_5', 'SALES REGISTER (TEXT)', '', '', N'', N'', 1,
 N'fromdate'+NCHAR(14)+N'none'+NCHAR(14)+N'From Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'todate'+NCHAR(14)+N'none'+NCHAR(14)+N'To Date'+NCHAR(14)+N'1'+NCHAR(13)+NCHAR(10)+N'textname1'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname2'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0'+NCHAR(13)+NCHAR(10)+N'textname3'+NCHAR(14)+N''+NCHAR(14)+N''+NCHAR(14)+N'0',
 'CUIReport',
 N'SELECT H.VNo AS BillNo,Convert(Nvarchar(20),H.Date,103) AS BillDate,(SELECT Name FROM Master_Account WHERE ID=H.Account) AS Party,H.InvoiceValue AS Amount FROM Sales_Header H WHERE H.Date BETWEEN #fromdate# AND #todate# ORDER BY H.Date,H.VNo',
 N'')
GO

INSERT INTO Report_ConfigPrint (ReportID, ReportName, POrder, PHeaderText, PFont, PAlign, PHeight, PForecolor, PBackcolor, PDisplay, PShowIn) VALUES
('M10_8_4', 'SALES BILL PRINT', 1, 'DEMO TRADERS', 'Times New Roman,14,1', '1.Center', 30, -16777216, -1, 1, 'All'),
('M10_8_4', 'SALES BILL PRINT', 2, 'SALES BILL', 'Times New Roman,11,1', '1.Center', 25, -16777216, -1, 1, 'First'),
('M10_8_4', 'SALES BILL PRINT', 3, 'Thank you, visit again', 'Times New Roman,9,2', '2.Right', 20, -16777216, -1, 1, 'Last')
GO
