-- Schema and sample data of the pharmacy store. Dates are relative to current_date.
CREATE TABLE hospital (hos_code integer PRIMARY KEY, hos_name varchar(60) NOT NULL);
-- sto_type: 'S' an issuing store, 'O' an outlet
CREATE TABLE store (sto_code integer PRIMARY KEY, sto_name varchar(60) NOT NULL, sto_type char(1) NOT NULL,
                    hos_code integer NOT NULL REFERENCES hospital);
CREATE TABLE usercode (usc_code integer PRIMARY KEY, usc_name varchar(40) NOT NULL);
CREATE TABLE item (itm_code varchar(10) PRIMARY KEY, itm_name varchar(80) NOT NULL);
-- sic_reqno is empty for a direct issue; sic_counter is the issuing store
CREATE TABLE storeissue (sic_slno integer PRIMARY KEY, si_no varchar(20) NOT NULL, sic_reqno varchar(20),
                         sic_counter integer NOT NULL REFERENCES store, sic_tostore integer NOT NULL REFERENCES store,
                         sid_date date NOT NULL, sic_issuedby varchar(40), sic_recvdby varchar(40),
                         sic_user integer REFERENCES usercode, sic_cancel char(1) NOT NULL DEFAULT 'N');
CREATE TABLE storeissueitem (sic_slno integer NOT NULL REFERENCES storeissue, itm_code varchar(10) NOT NULL REFERENCES item,
                             sii_qty numeric(10,2) NOT NULL, sii_rate numeric(10,2) NOT NULL);

-- The issue list: transfrom 'STO' for an issue to an outlet, 'STS' to another store; typ 'R' against a request, 'D' direct.
CREATE VIEW storeissuelist AS
SELECT h.sic_slno, h.si_no, h.sic_reqno AS reqno, hs.hos_name AS hospital, t.sto_name AS outlet,
       CASE WHEN t.sto_type = 'O' THEN 'STO' ELSE 'STS' END AS transfrom, h.sid_date, h.sic_issuedby, h.sic_recvdby,
       (SELECT SUM(d.sii_qty * d.sii_rate) FROM storeissueitem d WHERE d.sic_slno = h.sic_slno) AS sin_amount,
       CASE WHEN h.sic_reqno IS NULL THEN 'D' ELSE 'R' END AS typ, u.usc_name, h.sic_cancel, h.sic_counter
FROM storeissue h
JOIN store t ON t.sto_code = h.sic_tostore
JOIN hospital hs ON hs.hos_code = t.hos_code
LEFT JOIN usercode u ON u.usc_code = h.sic_user;

INSERT INTO hospital VALUES (1, 'City General Hospital'), (2, 'Riverside Hospital');
INSERT INTO store VALUES (1, 'Main Store', 'S', 1), (2, 'Surgical Store', 'S', 1), (3, 'IP Pharmacy', 'O', 1),
                         (4, 'OP Pharmacy', 'O', 1), (5, 'Riverside Pharmacy', 'O', 2);
INSERT INTO usercode VALUES (1, 'Anil Kumar'), (2, 'Beena Thomas');
INSERT INTO item VALUES ('P001', 'Paracetamol 500mg Tab'), ('A001', 'Amoxicillin 250mg Cap'), ('C001', 'Cetirizine 10mg Tab'),
                        ('G001', 'Gauze Swab 10x10cm'), ('S001', 'Sodium Chloride 0.9% 500ml');
INSERT INTO storeissue VALUES
  (1, 'SI/1001', NULL, 1, 3, current_date, 'Ravi Menon', 'Lakshmi Nair', 1, 'N'),
  (2, 'SI/1002', 'RQ/501', 1, 4, current_date, 'Ravi Menon', 'Joseph Mathew', 1, 'N'),
  (3, 'SI/1003', 'RQ/502', 1, 5, current_date, 'Ravi Menon', 'Fathima Rasheed', 2, 'Y'),
  (4, 'SI/1004', NULL, 1, 2, current_date, 'Suresh Babu', 'Meera Krishnan', 2, 'N'),
  (5, 'SI/0998', 'RQ/498', 1, 3, current_date - 3, 'Suresh Babu', 'Lakshmi Nair', 1, 'N'),
  (6, 'SI/0997', NULL, 1, 4, current_date - 5, 'Ravi Menon', 'Joseph Mathew', 2, 'N'),
  (7, 'SS/2001', NULL, 2, 3, current_date, 'Meera Krishnan', 'Lakshmi Nair', 2, 'N'),
  (8, 'SS/2000', 'RQ/499', 2, 4, current_date - 1, 'Meera Krishnan', 'Joseph Mathew', 2, 'N');
INSERT INTO storeissueitem VALUES
  (1, 'P001', 100, 1.50), (1, 'C001', 50, 2.00), (2, 'A001', 30, 4.25), (3, 'P001', 200, 1.50), (4, 'G001', 20, 12.00),
  (5, 'S001', 10, 35.00), (5, 'P001', 40, 1.50), (6, 'C001', 25, 2.00), (7, 'G001', 15, 12.00), (7, 'S001', 5, 35.00),
  (8, 'G001', 40, 12.00);
