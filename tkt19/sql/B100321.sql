-- Sample rows of March 2021 for unit 01.
INSERT INTO tdata (dv, dl, C3, C4, C5, C57) VALUES ('50', '173', 4, 2, 5, 1), ('50', '134', 1, 1, 2, 0), ('51', '168', 2, 1, 3, 0);
INSERT INTO hdata (dv, dl, C3, C4, C5, C57) VALUES ('01', '173', 6, 3, 7, 2), ('02', '123', 1, 1, 1, 0);
