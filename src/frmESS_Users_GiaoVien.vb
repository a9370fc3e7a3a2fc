' Lists system user accounts in one grid and teacher records in another, and lets the operator
' copy the selected user's login name into the selected teacher's staff code (Ma_cb). On load and
' after each copy, HienThi_ESSdata re-queries both lists and rebinds the grids, so they show the
' database after the update. A copy needs a focused row in both grids and is refused when another
' teacher already has that code.
Imports ESS.Bussines
Imports DevExpress.XtraEditors
Public Class frmESS_Users_GiaoVien
    ''' <summary>
    ''' One instance serves every query and update on this form.
    ''' </summary>
    Private clsDM As New DanhMuc_Bussines
    Private Sub frmESS_Users_GiaoVien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HienThi_ESSdata()
    End Sub
    Private Sub frmESS_Users_GiaoVien_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Dim gbr As Brush
        ' An angle of 90 makes the gradient run top to bottom, from gBgColor1 at the top to
        ' gBgColor2 at the bottom, across the whole client size.
        gbr = New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(gbr, 0, 0, Me.Width, Me.Height)
        gbr.Dispose()
    End Sub


    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Try
            ' Both grids must have a focused row, because the user row supplies the new code and
            ' the teacher row supplies the target ID.
            If grvDanhSach.GetFocusedDataRow Is Nothing Or grvDanhSachGV.GetFocusedDataRow Is Nothing Then
                Thongbao("Bạn hãy chọn Người dùng và Giảng viên để đồng bộ Tên đăng nhập", MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            Dim cb_id As Integer = CType(grvDanhSachGV.GetFocusedDataRow()("ID_cb"), Integer)
            ' The query finds other teachers (ID_cb different from the target) whose Ma_cb already
            ' equals the user name. Any match stops the copy, so two teachers never end up with
            ' the same code through this button. Doubling single quotes keeps a name such as
            ' O'Hara inside the SQL literal.
            If clsDM.DanhMuc_Load("SELECT ID_cb FROM PLAN_GiaoVien WHERE Ma_cb='" & grvDanhSach.GetFocusedDataRow()("UserName").ToString().Replace("'", "''") & "' AND ID_cb<>" & cb_id).Rows.Count > 0 Then
                Thongbao("Tên đăng nhập của Người dùng bạn chọn cùng tên với Mã CB của một Giảng viên khác, bạn không thể đồng bộ tên đăng nhập của Người dùng này.", MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
                Exit Sub
            End If
            ' Only the focused teacher row, matched by its ID_cb, is changed.
            Dim sSQL As String = "Update PLAN_GiaoVien set Ma_cb='" & grvDanhSach.GetFocusedDataRow()("UserName").ToString().Replace("'", "''") & "' WHERE ID_cb=" & cb_id
            clsDM.Execute(sSQL)
            ' Reloading both grids shows the new Ma_cb. It also moves the focus in both grids.
            Call HienThi_ESSdata()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub HienThi_ESSdata()
        Try
            Dim sSQL As String = ""
            ' Phong_Ban takes the first non-null of department, faculty and subject name, else an
            ' empty string. For example, a user with no department but a faculty gets the faculty
            ' name.
            sSQL = "SELECT  SYS_NguoiDung.UserID, SYS_NguoiDung.UserName, SYS_NguoiDung.FullName, " & _
            "SYS_NguoiDung.UserGroup, SYS_NguoiDung.Active, SYS_Phong.Ma_Phong, SYS_Phong.Phong, " & _
            " SYS_NguoiDung.ID_khoa, STU_Khoa.Ma_khoa, STU_Khoa.Ten_khoa, SYS_NguoiDung.ID_Bomon, PLAN_BoMon.Ma_bo_mon, PLAN_BoMon.Bo_mon," & _
            " ISNULL(SYS_Phong.Phong, ISNULL(STU_Khoa.Ten_khoa, ISNULL(Bo_mon,''))) Phong_Ban "
            sSQL += " FROM SYS_NguoiDung LEFT JOIN " & _
            " SYS_Phong ON SYS_NguoiDung.ID_phong = SYS_Phong.ID_phong LEFT OUTER JOIN " & _
            " STU_Khoa ON SYS_NguoiDung.ID_khoa = STU_Khoa.ID_khoa LEFT OUTER JOIN " & _
            " PLAN_BoMon ON SYS_NguoiDung.ID_Bomon = PLAN_BoMon.ID_bm " & _
            " WHERE(1 = 1)"
            Dim dv As DataView = clsDM.LoadDanhMuc(sSQL).DefaultView
            grcDanhSach.DataSource = dv
            '--- Du lieu DM Giang vien
            Dim sSQL_GV As String = ""
            ' Each teacher row keeps all PLAN_GiaoVien columns, including ID_cb and Ma_cb used by
            ' the copy. LEFT JOINs keep teachers whose lookup IDs are empty.
            sSQL_GV = "SELECT  gv.*,gt.gioi_tinh" & _
                        ",cd.Ma_chuc_danh,cd.chuc_danh" & _
                        ",cv.Ma_chuc_vu,cv.Chuc_vu  " & _
                        ",hh.Ma_hoc_ham,hh.Ten_hoc_ham hoc_ham" & _
                        ",hv.Ma_hoc_vi,hv.hoc_vi" & _
                        ",k.ma_khoa,k.Ten_khoa,Bo_mon" & _
                        "   FROM PLAN_GiaoVien gv LEFT JOIN  " & _
                        " STU_GioiTinh gt ON gv.id_gioi_tinh=gt.id_gioi_tinh LEFT JOIN " & _
                        " STU_Khoa k ON gv.id_khoa=k.id_khoa LEFT JOIN " & _
                        " PLAN_ChucDanh cd ON gv.ID_chuc_danh = cd.ID_chuc_danh LEFT JOIN " & _
                        " PLAN_ChucVu cv ON gv.ID_chuc_vu = cv.ID_chuc_vu LEFT JOIN " & _
                        " PLAN_HocHam hh ON gv.ID_hoc_ham = hh.ID_hoc_ham LEFT JOIN " & _
                        " PLAN_HocVi hv ON gv.ID_hoc_vi = hv.ID_hoc_vi " & _
            " LEFT JOIN  PLAN_BoMon ON gv.ID_bm = PLAN_BoMon.ID_bm"

            Dim dv_GV As DataView = clsDM.LoadDanhMuc(sSQL_GV).DefaultView
            grcDanhSachGV.DataSource = dv_GV
        Catch ex As Exception
            ' A failure in either query is shown as a message, so the form still opens, possibly
            ' with empty grids.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", System.Drawing.ContentAlignment.MiddleCenter)
        End Try
    End Sub

End Class
