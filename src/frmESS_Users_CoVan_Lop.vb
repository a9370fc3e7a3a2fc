' Loads when opened and lists each advisor user with the classes reached through students linked
' to that user, showing course year, program type and major in a grid. The grid is filled once on
' load and the form background is redrawn with a gradient on every paint.
Imports System.Windows.Forms
Imports ESS.Bussines

Public Class frmESS_Users_CoVan_Lop
    Private clsDM As New DanhMuc_Bussines
    Private Sub frmESS_Users_CoVan_Lop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HienThi_ESSdata()
    End Sub
    Private Sub frmESS_Users_CoVan_Lop_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        ' An angle of 90 makes the gradient run vertically across the full client size; the brush
        ' is created per paint and disposed right after.
        Dim brush As System.Drawing.Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
        brush.Dispose()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub HienThi_ESSdata()

        Try
            Dim strSQL As String = ""
            ' Several linked students in one class give identical rows, which DISTINCT collapses
            ' to one; LEFT JOINs keep classes lacking a program type or major, leaving those
            ' columns null.
            strSQL = "SELECT distinct u.UserName,u.FullName,d.ID_lop,Ten_lop,d.Khoa_hoc,Ten_he,Chuyen_nganh  FROM SYS_NguoiDungCoVanHocTap a   " _
                                          + "INNER JOIN STU_HoSoSinhVien b ON a.Ma_sv=b.Ma_sv   " _
                                      + "INNER JOIN STU_DanhSach c ON c.ID_sv=b.ID_sv  " _
                                      + "INNER JOIN STU_Lop d ON c.ID_lop=d.ID_lop  " _
                                      + "INNER JOIN SYS_NguoiDung u ON a.UserName=u.UserName " _
                                      + "LEFT JOIN  STU_He h ON d.ID_he=h.ID_he " _
                                      + "LEFT JOIN STU_ChuyenNganh cn ON d.ID_chuyen_nganh=cn.ID_chuyen_nganh " _
                                      + "WHERE a.UserName <>''"
            Dim dv As DataView = clsDM.LoadDanhMuc(strSQL).DefaultView
            grcDanhSachLop.DataSource = dv
        Catch ex As Exception
            ' Errors are only shown, so the form still opens with an empty grid.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub cmdGanCVHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGanCVHT.Click
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


End Class
