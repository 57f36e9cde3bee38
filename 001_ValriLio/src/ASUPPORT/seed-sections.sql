-- The TDS / TCS sections (NPAY, TTYPE 0) that the voucher and invoice forms list: the names of
-- their section boxes (CboSect, CboTDSSect), which FillList refills from this table.
INSERT INTO NPAY (SRNO, SECNAME, TTYPE) VALUES
(1, '193', 0), (2, '194', 0), (3, '194A', 0), (4, '194B', 0), (5, '194BB', 0), (6, '194C', 0), (7, '194D', 0),
(8, '194DA', 0), (9, '194E', 0), (10, '194EE', 0), (11, '194F', 0), (12, '194G', 0), (13, '194H', 0), (14, '194IA', 0),
(15, '194IB', 0), (16, '194J', 0), (17, '194LA', 0), (18, '194LB', 0), (19, '194LBA', 0), (20, '195', 0), (21, '196B', 0),
(22, '196C', 0), (23, '196D', 0), (24, '194K', 0), (25, '206CA', 0), (26, '206CB', 0), (27, '206CC', 0), (28, '206CD', 0),
(29, '206CE', 0), (30, '206CF', 0), (31, '206CG', 0), (32, '206CH', 0), (33, '206CI', 0), (34, '206CJ', 0), (35, '206CK', 0);
