' Assigns roles (SYS_VaiTro) to a user (SYS_NguoiDungVaiTro).
Imports ESS.Bussines

Public Class frmESS_UsersGanVaiTro
    Inherits frmESS_GanChon
    Public Sub New(user As Users_Bussines, index As Integer)
        ' The @p0 inside the LEFT JOIN ties the match to this user, so every role is listed,
        ' ticked where the user has it; saving replaces the user's role rows with the ticked ones.
        MyBase.New(user(index).UserID, "SELECT r.ID_vai_tro, r.Ten_vai_tro, CASE WHEN x.UserID IS NULL THEN CONVERT(bit,0) ELSE CONVERT(bit,1) END AS Chon " &
                   "FROM SYS_VaiTro r LEFT JOIN SYS_NguoiDungVaiTro x ON x.ID_vai_tro=r.ID_vai_tro AND x.UserID=@p0 ORDER BY r.Ten_vai_tro", "SYS_NguoiDungVaiTro", "ID_vai_tro")
        Text = "Gán vai trò: " & user(index).UserName
        grvDanhSach.ViewCaption = "DANH SÁCH VAI TRÒ"
        AddColumn("Ten_vai_tro", "Vai trò")
    End Sub
End Class
