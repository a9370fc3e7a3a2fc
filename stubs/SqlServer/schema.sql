-- Stands in for SQL Server: the program's tables and the procedure SYS_TimKiemSinhVien, on
-- PostgreSQL, with a few rows to try the screens on. Loading it again starts the data afresh.
DROP SCHEMA IF EXISTS public CASCADE;
CREATE SCHEMA public;

CREATE TABLE SYS_Phong (ID_phong int PRIMARY KEY, Ma_Phong varchar(20), Phong varchar(100));
CREATE TABLE STU_Khoa (ID_khoa int PRIMARY KEY, Ma_khoa varchar(20), Ten_khoa varchar(100));
CREATE TABLE PLAN_BoMon (ID_bm int PRIMARY KEY, Ma_bo_mon varchar(20), Bo_mon varchar(100));
CREATE TABLE SYS_NguoiDung (UserID serial PRIMARY KEY, UserName varchar(50) NOT NULL, FullName varchar(100), UserGroup varchar(50),
  Active boolean NOT NULL DEFAULT true, ID_phong int NOT NULL DEFAULT 0, ID_khoa int NOT NULL DEFAULT 0, ID_Bomon int NOT NULL DEFAULT 0);
CREATE TABLE SYS_VaiTro (ID_vai_tro int PRIMARY KEY, Ten_vai_tro varchar(100));
CREATE TABLE SYS_NguoiDungVaiTro (UserID int, ID_vai_tro int);
CREATE TABLE SYS_NguoiDungLop (UserID int, ID_lop int);
CREATE TABLE SYS_NguoiDungCoVanHocTap (UserName varchar(50), Ma_sv varchar(20));
CREATE TABLE STU_He (ID_he int PRIMARY KEY, Ten_he varchar(100));
CREATE TABLE STU_ChuyenNganh (ID_chuyen_nganh int PRIMARY KEY, Chuyen_nganh varchar(100));
CREATE TABLE STU_Lop (ID_lop int PRIMARY KEY, Ten_lop varchar(50), ID_he int, Khoa_hoc int, Nien_khoa varchar(20), ID_chuyen_nganh int,
  ID_dt int, Ra_truong boolean NOT NULL DEFAULT false);
CREATE TABLE STU_HoSoSinhVien (ID_sv int PRIMARY KEY, Ma_sv varchar(20), Ho_ten varchar(100), Ngay_sinh date, Email varchar(100), EmailTruong varchar(100));
CREATE TABLE STU_DanhSach (ID_sv int, ID_lop int, Mat_khau varchar(100), Active boolean NOT NULL DEFAULT false, Email varchar(100),
  Ra_truong boolean NOT NULL DEFAULT false);
CREATE TABLE STU_GioiTinh (ID_gioi_tinh int PRIMARY KEY, Gioi_tinh varchar(10));
CREATE TABLE PLAN_ChucDanh (ID_chuc_danh int PRIMARY KEY, Ma_chuc_danh varchar(20), Chuc_danh varchar(100));
CREATE TABLE PLAN_ChucVu (ID_chuc_vu int PRIMARY KEY, Ma_chuc_vu varchar(20), Chuc_vu varchar(100));
CREATE TABLE PLAN_HocHam (ID_hoc_ham int PRIMARY KEY, Ma_hoc_ham varchar(20), Ten_hoc_ham varchar(100));
CREATE TABLE PLAN_HocVi (ID_hoc_vi int PRIMARY KEY, Ma_hoc_vi varchar(20), Hoc_vi varchar(100));
CREATE TABLE PLAN_GiaoVien (ID_cb int PRIMARY KEY, Ma_cb varchar(50), Ho_ten varchar(100), ID_gioi_tinh int, ID_khoa int, ID_chuc_danh int,
  ID_chuc_vu int, ID_hoc_ham int, ID_hoc_vi int, ID_bm int);
CREATE TABLE MARK_MonHoc (ID_mon int PRIMARY KEY, Ky_hieu varchar(20), Ten_mon varchar(100), ID_bm int, ID_khoa_nhap_diem int NOT NULL DEFAULT 0);
CREATE TABLE PLAN_ChuongTrinhDaoTaoChiTiet (ID_dt int, ID_mon int, So_hoc_trinh numeric(5,1), ID_cong_thuc int);
CREATE TABLE Mark_CongThucTinhDiem (ID_cong_thuc int PRIMARY KEY, Ten_cong_thuc varchar(200));
CREATE TABLE MARK_Diem_TC (ID_diem int PRIMARY KEY, ID_sv int, ID_mon int, ID_dt int);
CREATE TABLE MARK_DiemThi_TC (ID_diem_thi int PRIMARY KEY, ID_diem int, Hoc_ky_thi int, Nam_hoc_thi varchar(20), Lan_hoc int, Lan_thi int,
  Diem_chu varchar(5), Diem_so numeric(4,1), TBCMH numeric(4,1), Diem_thi numeric(4,1),
  CreateUserName varchar(50), CreateDate timestamp, ModifyUserName varchar(50), ModifyDate timestamp);
CREATE TABLE MARK_ThanhPhanMon_TC (ID_thanh_phan int PRIMARY KEY, Ky_hieu varchar(20), Ten_thanh_phan varchar(100));
CREATE TABLE MARK_DiemThanhPhan_TC (ID_diem int, ID_thanh_phan int, Diem numeric(4,1),
  CreateUserName varchar(50), CreateDate timestamp, ModifyUserName varchar(50), ModifyDate timestamp);
CREATE TABLE MARK_ThanhPhanThi_TC (ID_thanh_phan_thi int PRIMARY KEY, Ky_hieu varchar(20), Ten_thanh_phan varchar(100));
CREATE TABLE MARK_DiemThanhPhanThi_TC (ID_diem_thi int, ID_thanh_phan_thi int, Diem numeric(4,1),
  CreateUserName varchar(50), CreateDate timestamp, ModifyUserName varchar(50), ModifyDate timestamp);

-- @Ma_sv: the student's code; returns ID_sv and a line of what is known of the student.
CREATE FUNCTION SYS_TimKiemSinhVien(Ma_sv text) RETURNS TABLE (ID_sv int, Thong_tin text) LANGUAGE sql AS $$
  SELECT s.ID_sv, CONCAT(s.Ma_sv, ' - ', s.Ho_ten, ' - ', l.Ten_lop) FROM STU_HoSoSinhVien s
  LEFT JOIN STU_DanhSach d ON d.ID_sv = s.ID_sv LEFT JOIN STU_Lop l ON l.ID_lop = d.ID_lop WHERE s.Ma_sv = $1 $$;

INSERT INTO SYS_Phong VALUES (1, 'DT', 'Phòng Đào tạo');
INSERT INTO STU_Khoa VALUES (1, 'CNTT', 'Khoa Công nghệ thông tin'), (2, 'KT', 'Khoa Kinh tế');
INSERT INTO PLAN_BoMon VALUES (1, 'KHMT', 'Khoa học máy tính'), (2, 'TC', 'Tài chính');
INSERT INTO SYS_NguoiDung (UserName, FullName, UserGroup, Active, ID_phong, ID_khoa, ID_Bomon) VALUES
  ('admin', 'Quản trị', 'Admin', true, 1, 0, 0), ('gv01', 'Nguyễn Văn An', 'GiaoVien', true, 0, 1, 1), ('gv02', 'Trần Thị Bình', 'GiaoVien', true, 0, 2, 2);
INSERT INTO SYS_VaiTro VALUES (1, 'Quản trị hệ thống'), (2, 'Cố vấn học tập'), (3, 'Nhập điểm');
INSERT INTO SYS_NguoiDungVaiTro VALUES (1, 1);
INSERT INTO SYS_NguoiDungLop VALUES (1, 1), (1, 2);
INSERT INTO STU_He VALUES (1, 'Đại học chính quy');
INSERT INTO STU_ChuyenNganh VALUES (1, 'Công nghệ phần mềm'), (2, 'Tài chính ngân hàng');
INSERT INTO STU_Lop VALUES (1, 'CNPM-K15', 1, 15, '2021-2025', 1, 1, false), (2, 'TCNH-K15', 1, 15, '2021-2025', 2, 2, false),
  (3, 'CNPM-K16', 1, 16, '2022-2026', 1, 1, false);
INSERT INTO STU_HoSoSinhVien VALUES (1, 'SV001', 'Lê Văn Cường', '2003-05-12', 'cuong@mail.test', 'sv001@school.test'),
  (2, 'SV002', 'Phạm Thị Dung', '2003-09-01', 'dung@mail.test', 'sv002@school.test'),
  (3, 'SV003', 'Hoàng Văn Em', '2003-11-20', 'em@mail.test', 'sv003@school.test'),
  (4, 'SV004', 'Vũ Thị Giang', '2004-02-14', 'giang@mail.test', 'sv004@school.test');
INSERT INTO STU_DanhSach VALUES (1, 1, 'SV001', true, NULL, false), (2, 1, NULL, false, NULL, false), (3, 2, NULL, false, NULL, false),
  (4, 1, NULL, false, NULL, true);
INSERT INTO SYS_NguoiDungCoVanHocTap VALUES ('gv01', 'SV001'), ('gv01', 'SV002'), ('gv02', 'SV003');
INSERT INTO STU_GioiTinh VALUES (1, 'Nam'), (2, 'Nữ');
INSERT INTO PLAN_HocVi VALUES (1, 'TS', 'Tiến sĩ');
INSERT INTO PLAN_GiaoVien VALUES (1, 'CB01', 'Nguyễn Văn An', 1, 1, NULL, NULL, NULL, 1, 1), (2, 'CB02', 'Trần Thị Bình', 2, 2, NULL, NULL, NULL, 1, 2);
INSERT INTO MARK_MonHoc VALUES (1, 'LTCB', 'Lập trình cơ bản', 1, 0), (2, 'CSDL', 'Cơ sở dữ liệu', 1, 0), (3, 'TCTT', 'Tài chính tiền tệ', 2, 2);
INSERT INTO Mark_CongThucTinhDiem VALUES (1, 'TBCMH = 0.3*CC + 0.7*Thi');
INSERT INTO PLAN_ChuongTrinhDaoTaoChiTiet VALUES (1, 1, 3, 1), (1, 2, 3, 0);
INSERT INTO MARK_Diem_TC VALUES (1, 1, 1, 1), (2, 1, 2, 1);
INSERT INTO MARK_DiemThi_TC VALUES (1, 1, 1, '2022-2023', 1, 1, 'B', 3.0, 7.6, 8.0, 'admin', '2023-01-10', NULL, NULL),
  (2, 2, 2, '2022-2023', 1, 1, 'A', 4.0, 8.5, 8.5, 'admin', '2023-06-10', NULL, NULL);
INSERT INTO MARK_ThanhPhanMon_TC VALUES (1, 'CC', 'Chuyên cần');
INSERT INTO MARK_DiemThanhPhan_TC VALUES (1, 1, 7.0, 'admin', '2023-01-05', NULL, NULL);
INSERT INTO MARK_ThanhPhanThi_TC VALUES (1, 'LT', 'Lý thuyết');
INSERT INTO MARK_DiemThanhPhanThi_TC VALUES (1, 1, 8.0, 'admin', '2023-01-10', NULL, NULL);
