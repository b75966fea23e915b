-- Sample rows of the first half of 2021 for unit 01.
INSERT INTO tdata (dv, dl, C3, C4, C5, C57) VALUES ('50', '173', 20, 15, 25, 3), ('51', '168', 8, 6, 9, 1);
INSERT INTO hdata (dv, dl, C3, C4, C5, C57) VALUES ('01', '173', 30, 20, 33, 4);
