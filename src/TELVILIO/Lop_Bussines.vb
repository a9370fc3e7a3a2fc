' The classes that are still studying (STU_Lop), with their programme and major.
Imports ESSConnect

Namespace Global.TELVILIO.Bussines
    Public Class Lop_Bussines
        Private ReadOnly mLop_list As String
        Private ReadOnly mID_he As Integer
        Private ReadOnly mKhoa_hoc As Integer
        Private ReadOnly mID_chuyen_nganh As Integer

        ''' <summary>Lop_list is a "0,12,15" list of class IDs; -1 leaves a filter off.</summary>
        Public Sub New(Lop_list As String, ID_he As Integer, Khoa_hoc As Integer, ID_chuyen_nganh As Integer)
            mLop_list = Lop_list
            mID_he = ID_he
            mKhoa_hoc = Khoa_hoc
            mID_chuyen_nganh = ID_chuyen_nganh
        End Sub

        ''' <summary>Ordered by ID_he, Khoa_hoc and ID_chuyen_nganh, as TreeViewLop groups them.</summary>
        Public Function Danh_sach_lop_dang_hoc() As DataTable
            Dim values As New List(Of Object) From {False, mID_he, mKhoa_hoc, mID_chuyen_nganh}
            Dim sql As String = "SELECT l.ID_lop, l.Ten_lop, l.ID_he, h.Ten_he, l.Khoa_hoc, l.Nien_khoa, l.ID_chuyen_nganh, cn.Chuyen_nganh, l.ID_dt " &
                "FROM STU_Lop l JOIN STU_He h ON l.ID_he=h.ID_he JOIN STU_ChuyenNganh cn ON l.ID_chuyen_nganh=cn.ID_chuyen_nganh " &
                "WHERE l.Ra_truong=@p0 AND (@p1=-1 OR l.ID_he=@p1) AND (@p2=-1 OR l.Khoa_hoc=@p2) AND (@p3=-1 OR l.ID_chuyen_nganh=@p3) AND l.ID_lop IN (" & ListParameters(mLop_list, values) & ") " &
                "ORDER BY l.ID_he, l.Khoa_hoc, l.ID_chuyen_nganh, l.Ten_lop"
            Return Connect.SelectTable(sql, values.ToArray())
        End Function

        ''' <summary>Adds each ID of a "0,12,15" list to the values and returns their parameter names.</summary>
        Friend Shared Function ListParameters(ID_list As String, values As List(Of Object)) As String
            Dim names As New List(Of String)
            For Each id As String In ID_list.Split(","c)
                names.Add("@p" & values.Count)
                values.Add(CInt(id))
            Next
            Return String.Join(",", names)
        End Function
    End Class
End Namespace
