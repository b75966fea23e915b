-- Form 02 of March 2021 for unit 01: C5 is to agree with B10's C3.
CREATE TABLE tdata (dv TEXT, C5 INTEGER);
CREATE TABLE hdata (dv TEXT, C5 INTEGER);
INSERT INTO tdata VALUES ('50', 3), ('50', 2), ('51', 1);
INSERT INTO hdata VALUES ('01', 6), ('02', 1);
