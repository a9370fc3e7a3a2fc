' A form that finds a student by code and shows their grades in three grids. A search calls a
' stored procedure with the trimmed code, shows the returned info text and keeps the student's ID
' in mID_sv. That ID drives a grade query whose rows fill grcDiem. Moving the focused row in that
' grid loads its subject component marks into grcDiemPhanMon and its exam component marks into
' grcDiemPhanThi. Errors from either path are shown through Thongbao instead of propagating.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public Class frmESS_TraCuuDiem
    ''' <summary>
    ''' ID of the last student found. The grade query reads it, and a search that finds no student
    ''' resets it to 0.
    ''' </summary>
    Private mID_sv As Integer = 0
    ''' <summary>
    ''' Set to True after a search that finds a student. A failed search does not set it back.
    ''' </summary>
    Private mLoad As Boolean = False
    Private Sub frmESS_TraCuuDiem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtThong_tin.Text = ""
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub btnTim_kiem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTim_kiem.Click
        Try
            Dim Ma_sv As String = txtMa_sv.Text.Trim
            ' Only the first returned row is used, so any further matches are ignored.
            Dim dt As DataTable = ESSConnect.Connect.SelectTableSP("SYS_TimKiemSinhVien", New SqlParameter("@Ma_sv", Ma_sv))
            If dt.Rows.Count > 0 Then
                txtThong_tin.Text = dt.Rows(0).Item("Thong_tin").ToString.ToUpper
                ' If ID_sv is null, CInt throws and the Catch below reports it.
                mID_sv = CInt(dt.Rows(0).Item("ID_sv"))

                ' There is one row per exam record, so a subject with several attempts appears
                ' several times. Inner joins drop grades that lack a plan detail, class, program
                ' or specialization row. The formula uses a LEFT JOIN, so a null or 0 ID_cong_thuc
                ' still gives a row, labelled with the fixed text.
                Dim tbl As DataTable = ESSConnect.Connect.SelectTable(" SELECT a.ID_diem, b.ID_diem_thi, c.Ky_hieu, c.Ten_mon, d.So_hoc_trinh, CONCAT(g.Ten_he, N' - ', h.Chuyen_nganh, N' - ',f.Ten_lop) AS Chuong_trinh_dao_tao, " & _
                    " Case ISNULL(d.ID_cong_thuc,0) When 0 Then N'TBCMH = Điểm thi' ELSE i.Ten_cong_thuc END AS Cong_thuc, b.Hoc_ky_thi, b.Nam_hoc_thi, b.Lan_hoc, b.Lan_thi, b.Diem_chu, b.Diem_so, b.TBCMH " & _
                    " FROM MARK_Diem_TC a JOIN  MARK_DiemThi_TC b ON b.ID_diem = a.ID_diem" & _
                    " JOIN  MARK_MonHoc c ON c.ID_mon = a.ID_mon" & _
                    " JOIN  PLAN_ChuongTrinhDaoTaoChiTiet d ON d.ID_mon = a.ID_mon And d.ID_dt = a.ID_dt" & _
                    " JOIN  STU_DanhSach e ON e.ID_sv = a.ID_sv" & _
                    " JOIN  STU_Lop f ON f.ID_lop = e.ID_lop" & _
                    " JOIN  STU_He g ON g.ID_he = f.ID_he" & _
                    " JOIN  STU_ChuyenNganh h ON h.ID_chuyen_nganh = f.ID_chuyen_nganh" & _
                    " LEFT JOIN  Mark_CongThucTinhDiem i ON i.ID_cong_thuc = d.ID_cong_thuc " & _
                    " WHERE a.ID_sv = " & mID_sv & " ORDER BY c.Ten_mon")
                Me.grcDiem.DataSource = tbl

                mLoad = True

            Else
                ' The message quotes the untrimmed text as it was typed.
                txtThong_tin.Text = "KHÔNG TÌM THẤY SINH VIÊN NÀO CÓ MÃ " & txtMa_sv.Text & " TRONG HỆ THỐNG!"
                ' The grades of a student found before are not left under this message.
                mID_sv = 0
                grcDiem.DataSource = Nothing
                grcDiemPhanMon.DataSource = Nothing
                grcDiemPhanThi.DataSource = Nothing
            End If
        Catch ex As Exception
            ' The grids keep whatever they showed before the failure.
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub txtMa_sv_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMa_sv.KeyPress
        ' Pressing Enter in the code box runs the same search as the button.
        If e.KeyChar = ControlChars.Cr Then
            ' Passes the key event's args through, and the click handler uses neither sender nor
            ' e.
            btnTim_kiem_Click(btnTim_kiem, e)
        End If
    End Sub

    ''' <summary>
    ''' Detail queries follow the focused row, not the set of selected rows.
    ''' </summary>
    Private Sub grvDiem_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles grvDiem.SelectionChanged
        Try
            Dim Id_diem As Integer = 0
            Dim Id_diem_thi As Integer = 0
            ' With no focused row or a DBNull value, the exception is swallowed and the ID stays
            ' 0. If only ID_diem_thi fails, the component grid still refreshes.
            Try
                Id_diem = CInt(grvDiem.GetFocusedDataRow().Item("ID_diem"))
                Id_diem_thi = CInt(grvDiem.GetFocusedDataRow().Item("ID_diem_thi"))
            Catch ex As Exception

            End Try
            ' A zero ID skips the query, so the detail grid keeps its previous rows.
            If Id_diem > 0 Then
                Dim DtDiemThanhPhan As DataTable = ESSConnect.Connect.SelectTable(" SELECT b.Ky_hieu,b.Ten_thanh_phan,a.Diem,a.CreateUserName,a.ModifyUserName,a.CreateDate,a.ModifyDate " & _
                       " FROM MARK_DiemThanhPhan_TC a JOIN  MARK_ThanhPhanMon_TC b ON b.ID_thanh_phan = a.ID_thanh_phan " & _
                       " WHERE a.ID_diem = " & Id_diem)
                grcDiemPhanMon.DataSource = DtDiemThanhPhan
            End If
            If Id_diem_thi > 0 Then
                Dim DtDiemThanhPhanThi As DataTable = ESSConnect.Connect.SelectTable(" SELECT a.Lan_hoc, a.Lan_thi, a.Hoc_ky_thi,a.Nam_hoc_thi,c.Ky_hieu,c.Ten_thanh_phan,b.Diem, b.CreateUserName,b.CreateDate,b.ModifyUserName,b.ModifyDate " & _
                        " FROM MARK_DiemThi_TC a JOIN  MARK_DiemThanhPhanThi_TC b ON b.ID_diem_thi = a.ID_diem_thi JOIN  MARK_ThanhPhanThi_TC c ON c.ID_thanh_phan_thi = b.ID_thanh_phan_thi " & _
                        " WHERE a.ID_diem_thi = " & Id_diem_thi)
                ' With no exam components stored, one row is built from the exam's own Diem_thi.
                ' It has the same column names, so the grid layout does not change.
                If DtDiemThanhPhanThi.Rows.Count = 0 Then
                    DtDiemThanhPhanThi = ESSConnect.Connect.SelectTable("SELECT a.Lan_hoc, a.Lan_thi, a.Hoc_ky_thi,a.Nam_hoc_thi,N'ĐT' AS Ky_hieu, N'Điểm thi' AS Ten_thanh_phan,a.Diem_thi AS Diem, a.CreateUserName,a.CreateDate,a.ModifyUserName,a.ModifyDate" & _
                        " FROM MARK_DiemThi_TC a WHERE ID_diem_thi = " & Id_diem_thi)
                End If
                grcDiemPhanThi.DataSource = DtDiemThanhPhanThi
            End If
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try

    End Sub
End Class
