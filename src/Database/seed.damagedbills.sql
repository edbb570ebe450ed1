-- seed.damagedbills.sql: damaged-goods bills of RAVI STORES (ID 3) not yet cleared, for the bill clearing's
-- damage returns (frmDAMAGECLEAR). Run after seed.sql.
INSERT INTO Damaged_Header (VNo, Account, TowardsVNo, Date, NetAmount) VALUES
('DM-1', 3, '', '12/08/2026', 150),
('DM-2', 3, '', '12/14/2026', 90)
GO
