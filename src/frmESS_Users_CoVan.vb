' Shows every user with a flag for whether they are an academic advisor, and the classes of the
' students each one advises. Load fills the top grid through HienThi_ESSdata with the DefaultView
' of one query. Focusing a user runs grvDanhSach_SelectionChanged, which reloads the lower grid
' for that user name. The checkbox filters that same DataView in place and then refreshes the
' lower grid. The buttons open modal dialogs for the focused user or for class advisors.
Imports ESS.Bussines
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ESS.Objects
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Drawing2D


Public Class frmESS_Users_CoVan
#Region "Khai bao bien"
    ''' <summary>
    ''' The single data-access object behind every query and update on this form.
    ''' </summary>
    Private clsDM As New DanhMuc_Bussines
#End Region

#Region "Events of the Form"
    Private Sub frmESS_Users_CoVan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HienThi_ESSdata()
    End Sub

    Private Sub frmESS_Users_CoVan_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' An angle of 90 runs the gradient downward, from gBgColor1 at the top edge to gBgColor2
        ' at the bottom, across the whole client size.
        Dim brush As Brush = New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), gBgColor1, gBgColor2, 90.0F)
        e.Graphics.FillRectangle(brush, 0, 0, Me.Width, Me.Height)
        brush.Dispose()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Both grids need a focused row, because the user name comes from the top grid and
            ' ID_cb from the lower one.
            If ((grvDanhSach.GetFocusedDataRow Is Nothing) Or (grvDanhSachLop.GetFocusedDataRow Is Nothing)) Then
                Thongbao("Bạn hãy chọn Người dùng và Giảng viên để đồng bộ Tên đăng nhập", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If

            ' Gan du lieu đồng bộ SM ACC
            Dim ID_cb As Integer = CInt(grvDanhSachLop.GetFocusedDataRow.Item("ID_cb"))

            ' Any other teacher whose Ma_cb already equals this user name blocks the update. The
            ' ID_cb<> test excludes the teacher being updated, so syncing user "abc" to teacher 5
            ' again passes, but teacher 7 holding "abc" stops it.
            Dim dt As DataTable = clsDM.DanhMuc_Load("SELECT ID_cb FROM PLAN_GiaoVien WHERE Ma_cb='" & grvDanhSach.GetFocusedDataRow.Item("UserName").ToString().Replace("'", "''") & "' AND ID_cb<>" & ID_cb)
            If (dt.Rows.Count > 0) Then
                Thongbao("Tên đăng nhập của Người dùng bạn chọn cùng tên với Mã CB của một Giảng viên khác, bạn không thể đồng bộ tên đăng nhập của Người dùng này.", MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
                Exit Sub
            End If

            ' Doubling single quotes keeps a name such as O'Neil inside the SQL literal as
            ' O''Neil.
            Dim sSQL As String = "Update PLAN_GiaoVien set Ma_cb='" & grvDanhSach.GetFocusedDataRow.Item("UserName").ToString().Replace("'", "''") & "' WHERE ID_cb=" & ID_cb
            clsDM.Execute(sSQL)
            HienThi_ESSdata()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Functions and Subs"

    Private Sub HienThi_ESSdata()
        Try
            Dim sSQL As String = ""
            ' Co_Van is 1 when the left join finds an advisor row for the user name and 0
            ' otherwise; DISTINCT collapses the repeats that several advisor rows would produce.
            ' Phong_Ban takes the first non-null of department, faculty and subject, falling back
            ' to an empty string.
            sSQL = "SELECT distinct nd.UserID, nd.UserName, nd.FullName, nd.UserGroup, nd.Active, Case when (isnull(cv.UserName,'')='') THEN convert(bit,0) ELSE convert(bit,1) END AS Co_Van, SYS_Phong.Ma_Phong, SYS_Phong.Phong, " & _
            " nd.ID_khoa, STU_Khoa.Ma_khoa, STU_Khoa.Ten_khoa, nd.ID_Bomon, PLAN_BoMon.Ma_bo_mon, PLAN_BoMon.Bo_mon " & _
            ", ISNULL(SYS_Phong.Phong, ISNULL(STU_Khoa.Ten_khoa, ISNULL(Bo_mon,''))) Phong_Ban " & _
            "FROM SYS_NguoiDung nd LEFT JOIN SYS_NguoiDungCoVanHocTap cv ON nd.UserName=cv.UserName " & _
            "LEFT JOIN  SYS_Phong ON nd.ID_phong = SYS_Phong.ID_phong " & _
            "LEFT OUTER JOIN  STU_Khoa ON nd.ID_khoa = STU_Khoa.ID_khoa " & _
            "LEFT OUTER JOIN  PLAN_BoMon ON nd.ID_Bomon = PLAN_BoMon.ID_bm  " & _
            "WHERE(1 = 1)"
            ' The grid is bound to the table's DefaultView, the same DataView object that
            ' chkView_CoVan_CheckedChanged later filters.
            Dim dvGetData As DataView = clsDM.LoadDanhMuc(sSQL).DefaultView
            grcDanhSach.DataSource = dvGetData
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub grvDanhSach_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles grvDanhSach.SelectionChanged
        Try
            ' With no focused row, for example an empty list, the lower grid keeps whatever it
            ' last showed.
            If grvDanhSach.GetFocusedDataRow Is Nothing Then Exit Sub

            Dim sSQL As String = ""
            ' DISTINCT turns the many students of one class into a single row per class for the
            ' chosen advisor.
            sSQL = "SELECT distinct u.UserName,u.FullName,d.ID_lop,Ten_lop,d.Khoa_hoc,Ten_he,Chuyen_nganh  FROM SYS_NguoiDungCoVanHocTap a   INNER JOIN STU_HoSoSinhVien b ON a.Ma_sv=b.Ma_sv   INNER JOIN STU_DanhSach c ON c.ID_sv=b.ID_sv  INNER JOIN STU_Lop d ON c.ID_lop=d.ID_lop  INNER JOIN SYS_NguoiDung u ON a.UserName=u.UserName LEFT JOIN  STU_He h ON d.ID_he=h.ID_he LEFT JOIN STU_ChuyenNganh cn ON d.ID_chuyen_nganh=cn.ID_chuyen_nganh WHERE a.UserName = '" & grvDanhSach.GetFocusedDataRow.Item("UserName").ToString().Replace("'", "''") & "'"
            Dim dvGetData As DataView = clsDM.LoadDanhMuc(sSQL).DefaultView
            grcDanhSachLop.DataSource = dvGetData
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub chkView_CoVan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkView_CoVan.CheckedChanged
        Dim dv As DataView
        Try
            ' Only an unloaded list is left alone: an empty filtered one must still be cleared.
            If grcDanhSach.DataSource Is Nothing Then Exit Sub
            ' The filter is applied to the grid's own view, so no database reload happens; "1=1"
            ' matches every row and so lifts the filter.
            dv = CType(grcDanhSach.DataSource, DataView)
            If chkView_CoVan.Checked Then
                dv.RowFilter = "Co_Van=1"
            Else
                dv.RowFilter = "1=1"
            End If

            grcDanhSach.DataSource = dv
            ' The handler ignores its arguments, so passing Nothing just reloads the class list
            ' for the row focused after filtering.
            grvDanhSach_SelectionChanged(Nothing, Nothing)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdGanCVHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGanCVHT.Click
        Try
            If grvDanhSach.RowCount = 0 Then Exit Sub
            ' This reads as (row Is Nothing) = False, meaning a row is focused.
            If grvDanhSach.GetFocusedDataRow Is Nothing = False Then
                Dim fGanCVHT As New frmESS_UsersCoVanHocTap
                ' This dialog overload receives the user name and full name of the focused row.
                fGanCVHT.ShowDialog(CStr(grvDanhSach.GetFocusedDataRow.Item("UserName")), CStr(grvDanhSach.GetFocusedDataRow.Item("FullName")))
                fGanCVHT.Dispose()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdViewCoVanLop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewCoVanLop.Click
        Try
            ' The class-advisor dialog opens only when the user list has rows, and it takes no
            ' arguments.
            If grvDanhSach.RowCount = 0 Then Exit Sub
            Dim frmCoVanLop As New frmESS_Users_CoVan_Lop
            frmCoVanLop.ShowDialog()
            frmCoVanLop.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
