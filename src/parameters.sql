-- payofftable: one row a problem. d11 d12 d13 are A1's payoffs in states P, G, B, d21 d22 d23
-- A2's; c1 c2 and pay1 pay2 pay3 take the participant's choice and the scaled payoffs.
CREATE TABLE payofftable (ID INTEGER PRIMARY KEY, d11 DOUBLE, d12 DOUBLE, d13 DOUBLE, d21 DOUBLE, d22 DOUBLE, d23 DOUBLE,
    notes TEXT, c1 INTEGER, c2 INTEGER, pay1 DOUBLE, pay2 DOUBLE, pay3 DOUBLE);
INSERT INTO payofftable (ID, d11, d12, d13, d21, d22, d23) VALUES (1, 2, 1, 0.5, 1.5, 1.2, 0.8);
INSERT INTO payofftable (ID, d11, d12, d13, d21, d22, d23) VALUES (2, 3, 1, 0, 0.5, 1, 2);
INSERT INTO payofftable (ID, d11, d12, d13, d21, d22, d23) VALUES (3, 1.1, 1.1, 1.1, 2, 1, 0);
