' The students of the chosen classes (STU_DanhSach, STU_HoSoSinhVien) and their accounts'
' passwords, Active flags and e-mails.
Imports ESSConnect
Imports TELVILIO.Objects

Namespace Global.TELVILIO.Bussines
    Public Class DanhSachSinhVien_Bussines
        Private ReadOnly mID_lop_list As String

        ''' <summary>ID_lop_list is a "12,15" list of class IDs.</summary>
        Public Sub New(ID_lop_list As String, Reload As Boolean)
            mID_lop_list = ID_lop_list
        End Sub

        ''' <summary>The students that are still in the classes.</summary>
        Public Function Danh_sach_sinh_vien_TruyCap() As DataTable
            Return Danh_sach("a.Ra_truong=@p0 AND ", New List(Of Object) From {False})
        End Function

        ''' <summary>Every student of the classes, those who have left among them.</summary>
        Public Function Danh_sach_sinh_vien_TruyCap_All() As DataTable
            Return Danh_sach("", New List(Of Object))
        End Function

        ''' <summary>Adds Chon, STT, the birth date as a ddMMyyyy password and an empty new password.</summary>
        Private Function Danh_sach(Dieu_kien As String, values As List(Of Object)) As DataTable
            Dim dt As DataTable = Connect.SelectTable("SELECT a.ID_sv AS ID_SV, a.ID_lop, b.Ma_sv, b.Ho_ten, b.Ngay_sinh, a.Mat_khau, a.Active, b.Email, b.EmailTruong " &
                "FROM STU_DanhSach a JOIN STU_HoSoSinhVien b ON a.ID_sv=b.ID_sv WHERE " & Dieu_kien & "a.ID_lop IN (" & Lop_Bussines.ListParameters(mID_lop_list, values) & ") " &
                "ORDER BY b.Ma_sv", values.ToArray())
            dt.Columns.Add("Chon", GetType(Boolean)).DefaultValue = False
            dt.Columns.Add("STT", GetType(Integer))
            dt.Columns.Add("Mat_khau_NgaySinh", GetType(String))
            dt.Columns.Add("Mat_khau_moi", GetType(String))
            For i As Integer = 0 To dt.Rows.Count - 1
                dt.Rows(i)("Chon") = False
                dt.Rows(i)("STT") = i + 1
                If Not IsDBNull(dt.Rows(i)("Ngay_sinh")) Then dt.Rows(i)("Mat_khau_NgaySinh") = Format(dt.Rows(i)("Ngay_sinh"), "ddMMyyyy")
                dt.Rows(i)("Mat_khau_moi") = ""
            Next
            Return dt
        End Function

        ''' <summary>Stores the password and the Active flag, and the e-mail where it is given.</summary>
        Public Sub CapNhat_TELVILIODanhSachSinhVien_QuyenTruyCap(obj As TELVILIODanhSachSinhVien)
            Connect.Execute("UPDATE STU_DanhSach SET Mat_khau=@p0, Active=@p1, Email=CASE WHEN @p2='' THEN Email ELSE @p2 END WHERE ID_sv=@p3 AND ID_lop=@p4",
                            obj.Mat_khau, obj.Active, obj.Email, obj.ID_sv, obj.ID_lop)
        End Sub
    End Class
End Namespace
