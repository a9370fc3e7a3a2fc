' Lists users in SYS_NguoiDungCoVanHocTap with the classes their students belong to, loading on
' form open and binding distinct user-and-class rows to grcDanhSachLop.
Imports DevExpress.XtraEditors
Imports ESS.Bussines
Public Class frmESS_CoVan_LopDuyet
    Dim clsDM As DanhMuc_Bussines = New DanhMuc_Bussines()

    Private Sub frmESS_CoVan_LopDuyet_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        HienThi_ESSdata()
    End Sub

    Private Sub frmESS_CoVan_LopDuyet_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' A new brush is made on every paint, spanning the form's full size at 90 degrees so
        ' gBgColor1 shades down to gBgColor2, and is disposed right after.
        Dim brush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
        brush.Dispose()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub HienThi_ESSdata()
        Try
            Dim sSQL As String = ""
            ' DISTINCT merges the per-student rows into one per user and class; the LEFT JOINs
            ' keep classes without a STU_He or STU_ChuyenNganh match, leaving those columns null.
            sSQL = "SELECT distinct u.UserName,u.FullName,d.ID_lop,Ten_lop,d.Khoa_hoc,Ten_he,Chuyen_nganh " _
                   & " FROM SYS_NguoiDungCoVanHocTap a" _
                   & "   INNER JOIN STU_HoSoSinhVien b ON a.Ma_sv=b.Ma_sv " _
                   & "  INNER JOIN STU_DanhSach c ON c.ID_sv=b.ID_sv " _
                   & " INNER JOIN STU_Lop d ON c.ID_lop=d.ID_lop " _
                   & " INNER JOIN SYS_NguoiDung u ON a.UserName=u.UserName" _
                   & " LEFT JOIN  STU_He h ON d.ID_he=h.ID_he" _
                   & " LEFT JOIN STU_ChuyenNganh cn ON d.ID_chuyen_nganh=cn.ID_chuyen_nganh WHERE a.UserName <>''"
            Dim dtLop As DataTable = clsDM.LoadDanhMuc(sSQL)
            Dim dv As DataView = dtLop.DefaultView
            grcDanhSachLop.DataSource = dv
        Catch ex As Exception
            ' A failed query or binding only shows its message, leaving the grid unchanged.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdGanCVHT_Click(sender As System.Object, e As System.EventArgs) Handles cmdGanCVHT.Click
        Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
