' The advisers with the students that each advises.
Public Class frmESS_UsersCoVanHocTap_List
    Inherits frmESS_Dialog
    Public Sub New()
        Text = "Danh sách sinh viên theo cố vấn học tập"
        AddColumn("UserName", "Tên đăng nhập")
        AddColumn("FullName", "Cố vấn")
        AddColumn("Ma_sv", "Mã SV")
        AddColumn("Ho_ten", "Họ tên")
        ' The inner joins drop a link whose login name matches no user or whose student code
        ' matches no profile; an adviser with no students does not appear.
        grcDanhSach.DataSource = clsDM.LoadDanhMuc("SELECT u.UserName, u.FullName, a.Ma_sv, b.Ho_ten FROM SYS_NguoiDungCoVanHocTap a " &
            "JOIN SYS_NguoiDung u ON a.UserName=u.UserName JOIN STU_HoSoSinhVien b ON a.Ma_sv=b.Ma_sv ORDER BY u.UserName, a.Ma_sv").DefaultView
        grvDanhSach.ViewCaption = "CỐ VẤN HỌC TẬP VÀ SINH VIÊN"
    End Sub
End Class
