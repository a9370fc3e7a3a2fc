' The start and the catalogue screens, each through its own handlers, on the stand-in's rows.
Imports CalroZa

<TestFixture>
Public Class CatalogueTests
    <SetUp>
    Public Sub SetUp()
        ' ResetDatabase reruns the database start script before every test, clears the captured
        ' message texts and loads admin as the current user when none is set, so the counts
        ' asserted below always start from the same rows.
        ResetDatabase()
    End Sub

    <Test>
    Public Sub Start_LoadsTheUserOfTheSettingWithHisClasses()
        Dim u As ESS.Objects.ESSUsers = Load_gobjUser("admin")
        ' The class IDs are sorted before comparing because the order LopAccess returns them in is
        ' not part of what is checked; an unknown login must raise ApplicationException, not
        ' return an empty user.
        Assert.AreEqual(New List(Of Integer) From {1, 2}, u.LopAccess.OrderBy(Function(x) x).ToList())
        Assert.Throws(Of ApplicationException)(Sub() Load_gobjUser("nobody"))
        Assert.AreEqual(7, Open(New frmMain).Controls(0).Controls.Count)
    End Sub

    <Test>
    Public Sub AdviserClassLists_ShowEachPairOnce()
        Dim f1 = Open(New frmESS_Users_CoVan_Lop)
        Dim f2 = Open(New frmESS_CoVan_LopDuyet)
        ' Both adviser screens must list the same adviser and class pairs. Sorting the joined
        ' strings ignores row order, while a repeated pair would lengthen the array and fail the
        ' check.
        For Each dv As DataView In {Rows(f1.grcDanhSachLop), Rows(f2.grcDanhSachLop)}
            Assert.AreEqual({"gv01|CNPM-K15", "gv02|TCNH-K15"}, dv.Cast(Of DataRowView).Select(Function(r) r("UserName") & "|" & r("Ten_lop")).OrderBy(Function(x) x).ToArray())
        Next
    End Sub

    <Test>
    Public Sub UsersCoVan_FiltersAdvisersAndShowsTheirClasses()
        Dim f = Open(New frmESS_Users_CoVan)
        Assert.AreEqual(3, f.grvDanhSach.RowCount)
        ' Ticking chkView_CoVan narrows the three users to the two advisers, and unticking brings
        ' all three back.
        f.chkView_CoVan.Checked = True
        Assert.AreEqual(2, f.grvDanhSach.RowCount)
        f.chkView_CoVan.Checked = False
        Assert.AreEqual(3, f.grvDanhSach.RowCount)
        ' The row is found by user name rather than a fixed index. FocusRow then raises the
        ' selection change that reloads the class grid with gv02's single class.
        Dim i As Integer = Rows(f.grcDanhSach).Cast(Of DataRowView).ToList().FindIndex(Function(r) r("UserName") = "gv02")
        FocusRow(f.grcDanhSach, i)
        Assert.AreEqual("TCNH-K15", Rows(f.grcDanhSachLop)(0)("Ten_lop"))
        Assert.AreEqual(1, f.grvDanhSachLop.RowCount)
    End Sub

    <Test>
    Public Sub GiaoVien_CopiesTheLoginName_AndRefusesADuplicate()
        Dim f = Open(New frmESS_Users_GiaoVien)
        Dim user As Integer = Rows(f.grcDanhSach).Cast(Of DataRowView).ToList().FindIndex(Function(r) r("UserName") = "gv01")
        FocusRow(f.grcDanhSach, user)
        ' The second teacher row is the one with ID_cb=2. cmdAdd_Click copies the focused user's
        ' login into that teacher's Ma_cb.
        FocusRow(f.grcDanhSachGV, 1)
        Run(f, "cmdAdd_Click")
        Assert.AreEqual("gv01", Scalar("SELECT Ma_cb FROM PLAN_GiaoVien WHERE ID_cb=2"))
        ' gv01's row is looked up again after the add instead of reusing the old index, so the
        ' test does not depend on the user grid keeping its order.
        user = Rows(f.grcDanhSach).Cast(Of DataRowView).ToList().FindIndex(Function(r) r("UserName") = "gv01")
        FocusRow(f.grcDanhSach, user)
        FocusRow(f.grcDanhSachGV, 0)
        ' Giving the same login to teacher row 0 must be refused with the duplicate message, and
        ' that teacher keeps CB01.
        Run(f, "cmdAdd_Click")
        StringAssert.Contains("cùng tên với Mã CB của một Giảng viên khác", Messages.Last())
        Assert.AreEqual("CB01", Scalar("SELECT Ma_cb FROM PLAN_GiaoVien WHERE ID_cb=1"))
    End Sub

    <Test>
    Public Sub KhoaMonNhapDiem_MovesTickedSubjectsToTheFacultyAndBack_AndReportsAFailedMove()
        Dim f = Open(New frmKhoa_MonNhapDiem)
        Assert.AreEqual(2, f.cmbID_khoa.Items.Count)
        f.cmbID_khoa.SelectedValue = 1
        Assert.AreEqual("0", Field(Of Label)(f, "_lblSoMon").Text)
        ' Ticking Chon on the first unassigned subject and adding it moves it to the faculty. The
        ' label, the database count and the remaining grid each then show 1.
        Rows(f.grcMonHoc)(0)("Chon") = True
        Run(f, "cmdAdd_Click")
        Assert.AreEqual("1", Field(Of Label)(f, "_lblSoMon").Text)
        Assert.AreEqual(1, Scalar("SELECT COUNT(*) FROM MARK_MonHoc WHERE ID_khoa_nhap_diem=1"))
        Assert.AreEqual(1, f.grvMonHoc.RowCount)
        ' Ticking the subject in the chosen grid and removing it sends it back, so the label and
        ' the count return to 0.
        Rows(f.grcMonHoc_DaChon)(0)("Chon") = True
        Run(f, "cmdDel_Click")
        Assert.AreEqual("0", Field(Of Label)(f, "_lblSoMon").Text)
        Assert.AreEqual(0, Scalar("SELECT COUNT(*) FROM MARK_MonHoc WHERE ID_khoa_nhap_diem=1"))
        Rows(f.grcMonHoc)(0)("Chon") = True
        Run(f, "cmdAdd_Click")
        f.cmbID_khoa.Select()
        ' The Delete key handler runs with the faculty box focused. Across the whole test, exactly
        ' two message boxes are then captured by the Helpers timer.
        Run(f, "frmKhoa_MonNhapDiem_KeyDown", f, New KeyEventArgs(Keys.Delete))
        Rows(f.grcMonHoc)(0)("Chon") = True
        Run(f, "cmdAdd_Click")
        Rows(f.grcMonHoc_DaChon)(0)("Chon") = True
        Run(f, "cmdDel_Click")
        Assert.AreEqual(2, Messages.Count)
    End Sub

    <Test>
    Public Sub TraCuuDiem_FindsTheStudentAndHisGrades()
        Dim f = Open(New frmESS_TraCuuDiem)
        f.txtMa_sv.Text = "SV001"
        ' ChrW(13) is the Enter key, so the key press handler runs the same search as the button.
        Run(f, "txtMa_sv_KeyPress", f.txtMa_sv, New KeyPressEventArgs(ChrW(13)))
        StringAssert.StartsWith("SV001 - LÊ VĂN CƯỜNG", f.txtThong_tin.Text)
        Assert.AreEqual({"Cơ sở dữ liệu", "Lập trình cơ bản"}, Rows(f.grcDiem).Cast(Of DataRowView).Select(Function(r) r("Ten_mon").ToString).ToArray())
        Assert.AreEqual("Đại học chính quy - Công nghệ phần mềm - CNPM-K15", Rows(f.grcDiem)(0)("Chuong_trinh_dao_tao"))
        Assert.AreEqual("TBCMH = Điểm thi", Rows(f.grcDiem)(0)("Cong_thuc"))
        ' Focusing a grade row reloads both component grids for that subject. Row 0 has a single
        ' exam part, which matches its formula.
        FocusRow(f.grcDiem, 1)
        Assert.AreEqual("Chuyên cần", Rows(f.grcDiemPhanMon)(0)("Ten_thanh_phan"))
        Assert.AreEqual("Lý thuyết", Rows(f.grcDiemPhanThi)(0)("Ten_thanh_phan"))
        FocusRow(f.grcDiem, 0)
        Assert.AreEqual("Điểm thi", Rows(f.grcDiemPhanThi)(0)("Ten_thanh_phan"))
        f.txtMa_sv.Text = "XX9"
        Run(f, "btnTim_kiem_Click")
        Assert.AreEqual("KHÔNG TÌM THẤY SINH VIÊN NÀO CÓ MÃ XX9 TRONG HỆ THỐNG!", f.txtThong_tin.Text)
    End Sub
End Class
