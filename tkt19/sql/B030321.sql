-- Form 03 of March 2021 for unit 01: C7 is to agree with B10's C4.
CREATE TABLE tdata (dv TEXT, C7 INTEGER);
CREATE TABLE hdata (dv TEXT, C7 INTEGER);
INSERT INTO tdata VALUES ('50', 3), ('51', 1);
INSERT INTO hdata VALUES ('01', 3), ('02', 2);
