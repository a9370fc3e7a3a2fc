' Assigns subjects to a faculty for mark entry by setting the subject's ID_khoa_nhap_diem: 0 means
' unassigned, otherwise it holds the faculty id. All subjects are loaded once into dv_mon. Each
' grid binds to its own copy of that table, filtered to either the unassigned subjects or those of
' the faculty chosen in the combo. Add and Delete update the database for each checked row and
' write the same value into dv_mon. They then rebuild both copies so the grids move the subjects.
Imports ESS.Bussines
Imports System.Data
Public Class frmKhoa_MonNhapDiem
    ''' <summary>
    ''' Set true only at the end of Load; until then the combo handler returns at once, so selection
    ''' changes raised while the combo is being filled are ignored.
    ''' </summary>
    Dim Loader As Boolean = False
    ''' <summary>
    ''' Master copy of all subjects; the grids edit separate copies, so changes reach this view only
    ''' where Add and Delete write them back by hand.
    ''' </summary>
    Dim dv_mon As New DataView
    Dim clsDM As New DanhMuc_Bussines

    Private Sub frmKhoa_MonNhapDiem_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Then
            HandleCombo_Delkey(Me)
        End If
    End Sub

    Private Sub frmKhoa_MonNhapDiem_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim Sql As String
        Dim dt As DataTable

        dt = clsDM.LoadDanhMuc("SELECT ID_khoa,Ten_khoa FROM STU_KHOA ORDER BY Ten_khoa")
        FillCombo(cmbID_khoa, dt)
        Sql = "SELECT a.*,Bo_mon FROM MARK_MONHOC a LEFT JOIN PLAN_BOMON b ON a.ID_bm=b.ID_bm ORDER BY Bo_mon,Ten_mon"
        dv_mon = clsDM.LoadDanhMuc(Sql).DefaultView
        ' Chon holds each row's check state and is set False on every row, so the If tests in Add
        ' and Delete read a Boolean.
        dv_mon.Table.Columns.Add("Chon", GetType(Boolean))
        For i As Integer = 0 To dv_mon.Count - 1
            dv_mon(i).Item("Chon") = False
        Next
        ' Separate copies give each grid an independent DefaultView filter, and checking a row in
        ' one grid does not mark it in the other.
        Dim dt_mon As DataTable = dv_mon.Table.Copy
        Dim dt_monChon As DataTable = dv_mon.Table.Copy
        dt_mon.DefaultView.RowFilter = "ID_khoa_nhap_diem=0"
        grcMonHoc.DataSource = dt_mon.DefaultView
        ' No faculty is selected yet, so the selected grid filters on -1 rather than a faculty id.
        dt_monChon.DefaultView.RowFilter = "ID_khoa_nhap_diem=-1"
        grcMonHoc_DaChon.DataSource = dt_monChon.DefaultView
        Loader = True
    End Sub

    Private Sub frmKhoa_MonNhapDiem_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim b As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Rectangle(0, 0, Width, Height), gBgColor1, gBgColor2, 90)
        e.Graphics.FillRectangle(b, 0, 0, Width, Height)
        b.Dispose()
    End Sub

    Private Sub cmbID_khoa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbID_khoa.SelectedIndexChanged
        Try

            If Loader = False Then Return
            If cmbID_khoa.Text.Trim <> "" Then
                Dim dt_mon As DataTable = dv_mon.Table.Copy
                Dim dt_monChon As DataTable = dv_mon.Table.Copy
                dt_mon.DefaultView.RowFilter = "ID_khoa_nhap_diem=0"
                grcMonHoc.DataSource = dt_mon.DefaultView
                ' With faculty 5 selected the filter becomes "ID_khoa_nhap_diem=5".
                dt_monChon.DefaultView.RowFilter = "ID_khoa_nhap_diem=" & cmbID_khoa.SelectedValue
                grcMonHoc_DaChon.DataSource = dt_monChon.DefaultView
                lblSoMon.Text = dt_monChon.DefaultView.Count
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Try
            ' Only rows left by the grid's current filter are visited, and of those only the
            ' checked ones are changed.
            Dim dtView As DataView = GetFilteredDataView(grcMonHoc)
            Dim Sql As String
            For i As Integer = 0 To dtView.Count - 1
                If dtView(i).Item("Chon") Then
                    Sql = "UPDATE MARK_MONHOC SET ID_khoa_nhap_diem=" & cmbID_khoa.SelectedValue & " WHERE ID_mon=" & dtView(i).Item("ID_mon")
                    clsDM.Execute(Sql)
                    ' Narrowing dv_mon to this ID_mon makes item 0 the matching master row, so
                    ' memory agrees with the database without reloading.
                    dv_mon.RowFilter = "ID_mon=" & dtView(i).Item("ID_mon")
                    dv_mon(0).Item("ID_khoa_nhap_diem") = cmbID_khoa.SelectedValue
                End If

            Next
            ' Clears the narrowing filter; Table.Copy takes every row regardless, and the new
            ' copies carry Chon False from the master, so all checks are cleared.
            dv_mon.RowFilter = "1=1"
            Dim dt_mon As DataTable = dv_mon.Table.Copy
            Dim dt_monChon As DataTable = dv_mon.Table.Copy
            dt_mon.DefaultView.RowFilter = "ID_khoa_nhap_diem=0"
            grcMonHoc.DataSource = dt_mon.DefaultView
            dt_monChon.DefaultView.RowFilter = "ID_khoa_nhap_diem=" & cmbID_khoa.SelectedValue
            grcMonHoc_DaChon.DataSource = dt_monChon.DefaultView
            lblSoMon.Text = dt_monChon.DefaultView.Count
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub

    Private Sub optCheckAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCheckAll.CheckedChanged
        Try
            ' Sets Chon on every row the unassigned grid shows to the check box state, then
            ' rebinds so the grid redraws.
            Dim dtView As DataView = grvMonHoc.DataSource
            For i As Integer = 0 To dtView.Count - 1
                dtView(i).Item("Chon") = optCheckAll.Checked
            Next
            grcMonHoc.DataSource = dtView
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAll_Chon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll_Chon.CheckedChanged
        Try
            ' Same as the check-all box of the other grid, applied to the selected grid.
            Dim dtView As DataView = grvMonHoc_DaChon.DataSource
            For i As Integer = 0 To dtView.Count - 1
                dtView(i).Item("Chon") = chkAll_Chon.Checked
            Next
            grcMonHoc_DaChon.DataSource = dtView
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Try
            Dim dtView As DataView = GetFilteredDataView(grcMonHoc_DaChon)
            Dim Sql As String
            For i As Integer = 0 To dtView.Count - 1
                If dtView(i).Item("Chon") Then
                    ' Resetting to 0 returns the subject to the value the unassigned grid filters
                    ' on, so it moves back there after the rebuild.
                    Sql = "UPDATE MARK_MONHOC SET ID_khoa_nhap_diem=0 WHERE ID_mon=" & dtView(i).Item("ID_mon")
                    clsDM.Execute(Sql)
                    dv_mon.RowFilter = "ID_mon=" & dtView(i).Item("ID_mon")
                    dv_mon(0).Item("ID_khoa_nhap_diem") = 0
                End If

            Next
            dv_mon.RowFilter = "1=1"
            Dim dt_mon As DataTable = dv_mon.Table.Copy
            Dim dt_monChon As DataTable = dv_mon.Table.Copy
            dt_mon.DefaultView.RowFilter = "ID_khoa_nhap_diem=0"
            grcMonHoc.DataSource = dt_mon.DefaultView
            dt_monChon.DefaultView.RowFilter = "ID_khoa_nhap_diem=" & cmbID_khoa.SelectedValue
            grcMonHoc_DaChon.DataSource = dt_monChon.DefaultView
            lblSoMon.Text = dt_monChon.DefaultView.Count
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
