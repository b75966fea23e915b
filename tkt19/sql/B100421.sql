-- Sample rows of April 2021 for unit 01.
INSERT INTO tdata (dv, dl, C3, C4, C5, C57) VALUES ('50', '173', 3, 3, 4, 0), ('51', '123', 1, 0, 1, 0);
INSERT INTO hdata (dv, dl, C3, C4, C5, C57) VALUES ('01', '173', 2, 2, 2, 1), ('01', '999', 1, 0, 1, 0);
