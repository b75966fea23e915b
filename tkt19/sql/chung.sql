-- The shared look-up tables (chung/chung.mdb).
CREATE TABLE dv (ma TEXT, noidung TEXT);
INSERT INTO dv VALUES ('01', 'Công an huyện Đông'), ('02', 'Công an huyện Tây'),
    ('50', 'Phòng Cảnh sát hình sự'), ('51', 'Phòng Cảnh sát kinh tế');
CREATE TABLE ch (ch TEXT, tench TEXT);
INSERT INTO ch VALUES ('XIV', 'Các tội xâm phạm tính mạng, sức khỏe, nhân phẩm, danh dự của con người'),
    ('XVI', 'Các tội xâm phạm sở hữu');
CREATE TABLE dl (ma TEXT, noidung TEXT, ch TEXT);
INSERT INTO dl VALUES ('123', 'Tội giết người', 'XIV'), ('134', 'Tội cố ý gây thương tích', 'XIV'),
    ('168', 'Tội cướp tài sản', 'XVI'), ('173', 'Tội trộm cắp tài sản', 'XVI');
CREATE VIEW vdl AS SELECT dl.ma, dl.ch, ch.tench FROM dl INNER JOIN ch ON dl.ch = ch.ch;
-- The unit's own names and the signers, read by the start with htracuu.
CREATE TABLE thongtin (ma TEXT, noidung TEXT);
INSERT INTO thongtin VALUES ('donvi', '01'), ('tendonvi', 'tỉnh Mẫu'), ('coquan', 'Công an'),
    ('diadanh', 'Thành phố Mẫu'), ('tenbieu', 'Thống kê số vụ án, bị can theo điều luật'),
    ('lapbieu', 'Người lập biểu'), ('tlapbieu', 'Nguyễn Văn An'),
    ('lanhdao', 'Thủ trưởng đơn vị'), ('tlanhdao', 'Trần Văn Bình');
