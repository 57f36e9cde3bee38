-- The account groups (schedules) of the standard format that the program looks up by name
-- (ACCOUNT of ASUPPORT/MASTERS.MDB; the Login copies that file, RefreshAccounts copies the rows of
-- a company's format into its ACCDATA). FLAG = the format (ACCFORMAT 1, 'Default', which Login
-- seeds); HEAD = the group above (0 for the six roots); TYPE = Transactions ASSET 1, LIABILITY 2,
-- TRADDEBIT 3, TRADCREDIT 4, EXPENSE 5, INCOME 6; SIDE = DEBIT 1 / CREDIT 2; CODE starts with
-- the root's letter (A asset and B liability groups carry their balances to the next year).
INSERT INTO ACCOUNT (SRNO, NAME, CODE, HEAD, HEADNM, TYPE, SIDE, FLAG) VALUES
(1, 'Asset', 'A', 0, '', 1, 1, 1),
(2, 'Liabilities', 'B', 0, '', 2, 2, 1),
(3, 'Trading-Debit', 'C', 0, '', 3, 1, 1),
(4, 'Trading-Credit', 'D', 0, '', 4, 2, 1),
(5, 'Expense', 'E', 0, '', 5, 1, 1),
(6, 'Income', 'F', 0, '', 6, 2, 1),
(7, 'Fixed assets', 'A01', 1, 'Asset', 1, 1, 1),
(8, 'Current assets', 'A02', 1, 'Asset', 1, 1, 1),
(9, 'Sundry debtors', 'A0201', 8, 'Current assets', 1, 1, 1),
(10, 'Sundry debtors - customer', 'A020101', 9, 'Sundry debtors', 1, 1, 1),
(11, 'Sundry debtors - other', 'A020102', 9, 'Sundry debtors', 1, 1, 1),
(12, 'Advance Paid', 'A0202', 8, 'Current assets', 1, 1, 1),
(13, 'Proprietors fund', 'B01', 2, 'Liabilities', 2, 2, 1),
(14, 'Secured loan', 'B02', 2, 'Liabilities', 2, 2, 1),
(15, 'Unsecured loan', 'B03', 2, 'Liabilities', 2, 2, 1),
(16, 'Current liablities', 'B04', 2, 'Liabilities', 2, 2, 1),
(17, 'Sundry creditors', 'B0401', 16, 'Current liablities', 2, 2, 1),
(18, 'Sundry Creditors - Supplier', 'B040101', 17, 'Sundry creditors', 2, 2, 1),
(19, 'Sundry creditors - other', 'B040102', 17, 'Sundry creditors', 2, 2, 1),
(20, 'Advance Received', 'B0402', 16, 'Current liablities', 2, 2, 1);
