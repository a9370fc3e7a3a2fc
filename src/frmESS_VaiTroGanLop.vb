' Gives a user classes (SYS_NguoiDungLop); the start reads them into gobjUser.LopAccess.
Imports ESS.Bussines

Public Class frmESS_VaiTroGanLop
    Inherits frmESS_GanChon
    Public Sub New(user As Users_Bussines, index As Integer)
        ' Lists every class, ended ones too, ticked where SYS_NguoiDungLop links it to this user;
        ' gobjUser.LopAccess sees the new set only at the next start, as Main loads it once.
        MyBase.New(user(index).UserID, "SELECT l.ID_lop, l.Ten_lop, l.Khoa_hoc, CASE WHEN x.UserID IS NULL THEN CONVERT(bit,0) ELSE CONVERT(bit,1) END AS Chon " &
                   "FROM STU_Lop l LEFT JOIN SYS_NguoiDungLop x ON x.ID_lop=l.ID_lop AND x.UserID=@p0 ORDER BY l.Ten_lop", "SYS_NguoiDungLop", "ID_lop")
        Text = "Gán lớp: " & user(index).UserName
        grvDanhSach.ViewCaption = "DANH SÁCH LỚP"
        AddColumn("Ten_lop", "Lớp")
        AddColumn("Khoa_hoc", "Khoá")
    End Sub
End Class
