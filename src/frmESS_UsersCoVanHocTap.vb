' The students that an adviser advises (SYS_NguoiDungCoVanHocTap), added by code and removed.
Imports DevExpress.XtraEditors

Public Class frmESS_UsersCoVanHocTap
    Inherits frmESS_Dialog
    ''' <summary>
    ''' Set only by ShowDialog(UserName, FullName), and every query and statement of this form
    ''' filters on it, so the form must be opened through that overload.
    ''' </summary>
    Private mUserName As String
    Private txtMa_sv As New TextBox With {.Name = "txtMa_sv", .Width = 120}
    ''' <summary>
    ''' The buttons fill the right-to-left panel after Thoát, so from the right it reads Thoát, Xóa,
    ''' Thêm, then the code box that the constructor adds.
    ''' </summary>
    Private WithEvents cmdDelete As SimpleButton = AddButton("Xóa", "cmdDelete")
    Private WithEvents cmdAdd As SimpleButton = AddButton("Thêm", "cmdAdd")

    Public Sub New()
        pnlLenh.Controls.Add(txtMa_sv)
        AddColumn("Ma_sv", "Mã SV")
        AddColumn("Ho_ten", "Họ tên")
        AddColumn("Ten_lop", "Lớp")
    End Sub

    ''' <summary>
    ''' The list is loaded here, before showing, because nothing fills the grid on Load.
    ''' </summary>
    Public Overloads Function ShowDialog(UserName As String, FullName As String) As DialogResult
        mUserName = UserName
        Text = "Cố vấn học tập: " & FullName
        HienThi_ESSdata()
        Return ShowDialog()
    End Function

    Private Sub HienThi_ESSdata()
        ' The LEFT JOINs keep an advised student who has no STU_DanhSach row, with an empty class;
        ' a student in two classes gives two rows.
        grcDanhSach.DataSource = clsDM.LoadDanhMuc("SELECT a.Ma_sv, b.Ho_ten, l.Ten_lop FROM SYS_NguoiDungCoVanHocTap a JOIN STU_HoSoSinhVien b ON a.Ma_sv=b.Ma_sv " &
            "LEFT JOIN STU_DanhSach c ON c.ID_sv=b.ID_sv LEFT JOIN STU_Lop l ON l.ID_lop=c.ID_lop WHERE a.UserName=@p0 ORDER BY a.Ma_sv", mUserName).DefaultView
        ' The count is of rows shown, so a student listed under two classes counts twice.
        grvDanhSach.ViewCaption = "SINH VIÊN ĐƯỢC CỐ VẤN: " & grvDanhSach.RowCount
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim Ma_sv As String = txtMa_sv.Text.Trim
        ' A code that matches no student profile stops with a message; an empty box is checked the
        ' same way.
        If clsDM.LoadDanhMuc("SELECT ID_sv FROM STU_HoSoSinhVien WHERE Ma_sv=@p0", Ma_sv).Rows.Count = 0 Then
            Thongbao("Không tìm thấy sinh viên có mã " & Ma_sv, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End If
        ' Inserts only when the pair is not there yet, so pressing Thêm twice for one code adds
        ' one row.
        If clsDM.LoadDanhMuc("SELECT Ma_sv FROM SYS_NguoiDungCoVanHocTap WHERE UserName=@p0 AND Ma_sv=@p1", mUserName, Ma_sv).Rows.Count = 0 Then
            clsDM.Execute("INSERT INTO SYS_NguoiDungCoVanHocTap (UserName, Ma_sv) VALUES (@p0, @p1)", mUserName, Ma_sv)
        End If
        txtMa_sv.Text = ""
        HienThi_ESSdata()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' With no current row nothing is deleted.
        If grvDanhSach.GetFocusedDataRow Is Nothing Then Exit Sub
        ' Deletes by the row's Ma_sv, so the adviser's link to that student goes, together with
        ' every row the student shows under.
        clsDM.Execute("DELETE FROM SYS_NguoiDungCoVanHocTap WHERE UserName=@p0 AND Ma_sv=@p1", mUserName, grvDanhSach.GetFocusedDataRow()("Ma_sv"))
        HienThi_ESSdata()
    End Sub
End Class
